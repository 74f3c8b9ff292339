''' <summary>
''' Stock import of a batch or document (StockDocImportClass with the same three selectors):
''' shows the rows to import with their totals; Gravar saves them as provisional, Confirmar locks
''' them and writes the stock note.
''' </summary>
Public Class FrmStockImport
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Owns the import for the whole life of the form: Mostrar reads its rows and totals, and the
    ''' three buttons call Start, SaveData and LockData on this same instance.
    ''' </summary>
    Private ReadOnly _importacao As StockDocImportClass
    Private ReadOnly DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
    Private ReadOnly LblTotais As New Label With {.Dock = DockStyle.Bottom, .Height = 40}
    Private ReadOnly Barra As New ToolStrip With {.Dock = DockStyle.Top}
    Private WithEvents BtnGravar As New ToolStripButton("Gravar")
    Private WithEvents BtnConfirmar As New ToolStripButton("Confirmar")
    Private WithEvents BtnFechar As New ToolStripButton("Fechar")

    Public Sub New(ByVal batchID As Integer, ByVal docID As Long, ByVal docCode As String)
        ' The context is built from the application's connection string, and batchID, docID and
        ' docCode go to the import as given; nothing is loaded until the Load event calls Start.
        _importacao = New StockDocImportClass(New Model.ModelContext(My.Settings.BrirobexConnectionString), batchID, docID, docCode, True)
        Text = "Importação de Stock"
        Size = New Size(900, 550)
        StartPosition = FormStartPosition.CenterParent
        Barra.Items.AddRange(New ToolStripItem() {BtnGravar, BtnConfirmar, BtnFechar})
        ' The grid is added first, so it is frontmost in the z-order and docked last, taking only
        ' the space the bottom label and the top bar leave.
        Controls.Add(DataGridView1)
        Controls.Add(LblTotais)
        Controls.Add(Barra)
    End Sub

    ''' <summary>
    ''' Rebinds the grid and rewrites both total lines from the import's current properties; it runs
    ''' after a successful Start and after each successful save.
    ''' </summary>
    Private Sub Mostrar()
        DataGridView1.DataSource = _importacao.Data
        LblTotais.Text = "Saída: " & _importacao.OutPieces & " pç / " & _importacao.OutArea & " m2    Entrada: " & _importacao.InPieces & " pç / " & _importacao.InArea & " m2" & vbCrLf &
                         "Produzido: " & _importacao.ProducedPieces & " pç / " & _importacao.ProducedArea & " m2    Desperdício: " & _importacao.GarbagePieces & " pç / " & _importacao.GarbageArea & " m2"
    End Sub

    Private Sub FrmStockImport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim ex As Exception = Nothing
        ' On failure ex may still be Nothing, so the message adds the detail only when there is
        ' one; both action buttons are disabled and the grid stays unbound, leaving only Fechar.
        If Not _importacao.Start(ex) Then
            BrirobexComponents.MessageBox.Show("Erro ao carregar importação de stock!" & If(ex Is Nothing, "", vbCrLf & ex.Message), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            BtnGravar.Enabled = False
            BtnConfirmar.Enabled = False
            Exit Sub
        End If
        Mostrar()
    End Sub

    Private Sub BtnGravar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnGravar.Click
        ' Commits the cell being edited, so a value still in the editor is part of what SaveData
        ' writes.
        DataGridView1.EndEdit()
        Dim ex As Exception = Nothing
        If _importacao.SaveData(ex) Then
            Mostrar()
            BrirobexComponents.MessageBox.Show("Dados gravados com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            BrirobexComponents.MessageBox.Show("Erro ao gravar dados!" & If(ex Is Nothing, "", vbCrLf & ex.Message), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub BtnConfirmar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnConfirmar.Click
        DataGridView1.EndEdit()
        Dim ex As Exception = Nothing
        ' On success the form closes without refreshing; on failure it stays open with the rows as
        ' they were, so the user can retry.
        If _importacao.LockData(ex) Then
            BrirobexComponents.MessageBox.Show("Stock actualizado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Close()
        Else
            BrirobexComponents.MessageBox.Show("Erro ao actualizar stock!" & If(ex Is Nothing, "", vbCrLf & ex.Message), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub BtnFechar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnFechar.Click
        Close()
    End Sub

End Class
