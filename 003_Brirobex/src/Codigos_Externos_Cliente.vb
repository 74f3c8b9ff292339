' Keeps one customer's external codes and each code's composition lines, through binding sources
' over a typed dataset that table adapters write to the database. Edita switches the form between
' browsing and editing. Gravar writes the code rows first, then copies each new code's database
' number into its lines before writing them. Apagar counts document lines with a direct SQL query
' before removing a code and its lines. After saves, deletes and new composition lines,
' MostraLista rebinds the list and recomputes its DXF column; two buttons open a price adjustment
' dialog and a FastReport price listing for the customer.
Imports FastReport
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports Brirobex.Model

Partial Public Class Codigos_Externos_Cliente
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Customer that new codes take by default and that filters the price report; the adjustment
    ''' button does nothing while it is missing or blank.
    ''' </summary>
    Private CodCliente As String
    ''' <summary>
    ''' Passed to every CodExtCliDxfDrawTable built when the DXF marks are computed.
    ''' </summary>
    Private _modelContext As ModelContext
    ''' <summary>
    ''' Its Text is the code number that GetExternalCodeInUse counts against document lines.
    ''' </summary>
    Friend WithEvents Cod_AutoTextBox As DevComponents.DotNetBar.Controls.TextBoxX

    ''' <summary>
    ''' Maps each row's id, read from column idColumnName, to whether CheckIfExists(False) finds a
    ''' DXF drawing for it. There is one lookup per grid row. Two rows with the same id make
    ''' Dictionary.Add throw.
    ''' </summary>
    Private Function GetDxfStateIds(rows As DataGridViewRowCollection, idColumnName As String) As Dictionary(Of Long, Boolean)
        Dim ids As New Dictionary(Of Long, Boolean)
        For Each row As DataGridViewRow In rows
            Dim entity As New CodExtCliDxfDrawTable(_modelContext, row.Cells(idColumnName).Value, Nothing)
            If (entity.CheckIfExists(False)) Then
                ids.Add(row.Cells(idColumnName).Value, True)
            Else
                ids.Add(row.Cells(idColumnName).Value, False)
            End If
        Next
        Return ids
    End Function

    ''' <summary>
    ''' Copies each row's flag into the DXF column; a row whose id is not in the map keeps its
    ''' current value.
    ''' </summary>
    Private Sub LoadGridDxfStates(rows As DataGridViewRowCollection, idColumnName As String, dxfColumnName As String, dxfStateIds As Dictionary(Of Long, Boolean))
        For Each row As DataGridViewRow In rows
            If (dxfStateIds.ContainsKey(row.Cells(idColumnName).Value)) Then
                row.Cells(dxfColumnName).Value = dxfStateIds(row.Cells(idColumnName).Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the number of document_ln lines using the current code, or -1 when the query throws.
    ''' Apagar reads -1 as an error, 0 as free and any positive count, say 3, as in use, and refuses
    ''' the delete.
    ''' </summary>
    Private Function GetExternalCodeInUse() As Long
        Dim sqlConnection1 As SqlClient.SqlConnection = Nothing
        Dim cmd As SqlClient.SqlCommand
        Dim result As Long = 0
        Dim connectionString As String = My.Settings.BrirobexConnectionString

        Try
            sqlConnection1 = New SqlClient.SqlConnection(connectionString)

            cmd = New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT COUNT(*) FROM documento_ln dln WHERE dln.CodigoExternoClienteCbId = @CodigoExternoClienteCbId"
            cmd.Parameters.AddWithValue("@CodigoExternoClienteCbId", Cod_AutoTextBox.Text)
            cmd.Connection = sqlConnection1
            sqlConnection1.Open()
            result = cmd.ExecuteScalar()
        Catch ex As Exception
            result = -1
        Finally
            ' Runs whether the count succeeds or fails, so the connection is not left open.
            sqlConnection1.Close()
        End Try
        Return result
    End Function

    ''' <summary>
    ''' While a code is edited (New, a double-click on a code in edit mode) Gravar and Cancelar are
    ''' on and its price is typed; the list, New and Apagar wait until it is saved or cancelled.
    ''' </summary>
    Private Sub Edita(ByVal editar As Boolean)
        CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem.Enabled = editar
        btnCancel.Enabled = editar
        BindingNavigatorAddNewItem.Enabled = Not editar
        btnApagaCodExterno.Enabled = Not editar
        ' With the grid off the current row cannot move, so Gravar and Cancelar act on the row
        ' being edited.
        dgvCodigos.Enabled = Not editar
        GrpPrecoManual.Enabled = editar
    End Sub

    ''' <summary>
    ''' The list shown again, with its DXF marks, once a row that New added is kept or dropped:
    ''' Mono's grid keeps a line of its own for it besides the row (no change under .NET).
    ''' </summary>
    Private Sub MostraLista()
        ' The DXF marks are set after the reset, since the reset makes the grid reread its rows.
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource.ResetBindings(False)
        LoadGridDxfStates(dgvCodigos.Rows, "DataGridViewTextBoxColumn1", "ColHasDxf", GetDxfStateIds(dgvCodigos.Rows, "DataGridViewTextBoxColumn1"))
    End Sub

    ''' <summary>
    ''' New: a code of this customer. Documents take no discount or aggravation from a code (their
    ''' boxes stay off), so it has none rather than NULL, which documents refuse.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorAddNewItem.Click
        ' Column defaults apply only to rows created after they are set, so they come before
        ' AddNew. The new row gets this customer, zero discounts and no aggravation.
        With Me.BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_CB
            .Cod_ClienteColumn.DefaultValue = CodCliente
            .Desconto_1Column.DefaultValue = 0D
            .Desconto_2Column.DefaultValue = 0D
            .Desconto_3Column.DefaultValue = 0D
            .AgravamentosColumn.DefaultValue = False
        End With
        ' The row lives only in the dataset until Gravar writes it.
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource.AddNew()
        Edita(True)
        Cod_ExternoTextBox.Focus()
    End Sub

    ''' <summary>
    ''' Apagar: the current code and its composition leave the database at once, unless document
    ''' lines use the code (GetExternalCodeInUse counts them).
    ''' </summary>
    Private Sub btnApagaCodExterno_Click(sender As Object, e As EventArgs) Handles btnApagaCodExterno.Click
        Dim linha As DataRowView = TryCast(Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource.Current, DataRowView)
        ' An empty list has no current row, and nothing happens.
        If linha Is Nothing Then Exit Sub
        ' The count runs before the question, so a code in use never reaches the confirmation.
        Dim emUso As Long = GetExternalCodeInUse()
        If emUso < 0 Then
            BrirobexComponents.MessageBox.Show("Erro ao verificar se o código externo está em uso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        ElseIf emUso > 0 Then
            BrirobexComponents.MessageBox.Show("O código externo " & Cod_ExternoTextBox.Text & " é usado em linhas de documentos e não pode ser apagado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If BrirobexComponents.MessageBox.Show("Pretende apagar o código externo " & Cod_ExternoTextBox.Text & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
        Try
            ' The lines are marked deleted and written before the code, so no stored line is left
            ' pointing at a removed code.
            For Each composto As DataRow In linha.Row.GetChildRows("CODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN")
                composto.Delete()
            Next
            Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource.RemoveCurrent()
            Me.CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Update(Me.BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_LN)
            Me.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Update(Me.BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_CB)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao apagar o código externo!" & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        ' Runs after a failed delete too, so the list shows what the dataset now holds.
        MostraLista()
    End Sub

    ''' <summary>
    ''' Gravar: the code and its composition lines; the lines of a new code take the number that
    ''' the database gives the code.
    ''' </summary>
    Private Sub CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles CODIGOS_EXTERNOS_CLIENTE_CBBindingNavigatorSaveItem.Click
        ' Validate pushes the focused control's value into its binding; the lines are committed
        ' before the code.
        Me.Validate()
        Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource.EndEdit()
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource.EndEdit()
        ' The new codes and their lines are captured before Update, because afterwards the rows
        ' are Unchanged and this filter would find none.
        Dim novos = Me.BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_CB.Where(Function(r) r.RowState = DataRowState.Added).ToDictionary(Function(r) r, Function(r) r.GetChildRows("CODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN"))
        Try
            Me.CODIGOS_EXTERNOS_CLIENTE_CBTableAdapter.Update(Me.BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_CB)
            For Each novo In novos
                For Each composto In novo.Value
                    ' A new code stored as 57 gives Codigo_CB 57 to each of its lines before the
                    ' lines table is written.
                    composto("Codigo_CB") = novo.Key("Cod_Auto")
                Next
            Next
            Me.CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter.Update(Me.BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_LN)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao gravar o código externo!" & vbNewLine & ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Edit mode stays on after a failure, so the user can correct the data and save again.
            Exit Sub
        End Try
        MostraLista()
        Edita(False)
    End Sub

    ''' <summary>
    ''' The composition's buttons edit the lines of the current code (a new code joins its list
    ''' first, so that its lines follow it); Gravar of the navigator stores them with the code.
    ''' </summary>
    Private Sub btnAdicionarComposto_Click(sender As Object, e As EventArgs) Handles btnAdicionarComposto.Click
        ' Without a current code there is nothing for a line to belong to.
        If Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource.Current Is Nothing Then Exit Sub
        Me.CODIGOS_EXTERNOS_CLIENTE_CBBindingSource.EndEdit()
        MostraLista()
        Dim composto As DataRowView = CType(Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource.AddNew(), DataRowView)
        ' A new line starts with NVidro 1.
        composto("NVidro") = 1
        Edita(True)
        ' These two buttons stay on only until the line is kept or cancelled.
        btnGravarComposto.Enabled = True
        btnCancelarComposto.Enabled = True
        Cod_WorkComboBox.Focus()
    End Sub

    ''' <summary>
    ''' Commits the line to the dataset only; the database write waits for the navigator's Gravar.
    ''' </summary>
    Private Sub btnGravarComposto_Click(sender As Object, e As EventArgs) Handles btnGravarComposto.Click
        Me.Validate()
        Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource.EndEdit()
        btnGravarComposto.Enabled = False
        btnCancelarComposto.Enabled = False
    End Sub

    Private Sub btnCancelarComposto_Click(sender As Object, e As EventArgs) Handles btnCancelarComposto.Click
        ' Drops the uncommitted changes to the current line, including a line just added.
        Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource.CancelEdit()
        btnGravarComposto.Enabled = False
        btnCancelarComposto.Enabled = False
    End Sub

    Private Sub btnApagarComposto_Click(sender As Object, e As EventArgs) Handles btnApagarComposto.Click
        If Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource.Current Is Nothing Then Exit Sub
        ' The line is only marked deleted. Edita(True) turns Gravar on so the deletion can be
        ' written.
        Me.CODIGOS_EXTERNOS_CLIENTE_LNBindingSource.RemoveCurrent()
        Edita(True)
    End Sub

    Private Sub BtnPriceAdjustmentByGlassType_Click(sender As Object, e As EventArgs) Handles BtnPriceAdjustmentByGlassType.Click

        Dim form As Brirobex.FrmExternalCodesPriceAdjustment
        ' A missing or blank customer opens nothing.
        If (Not IsNothing(CodCliente) AndAlso CodCliente.Trim.Length() <> 0) Then
            form = New FrmExternalCodesPriceAdjustment(FrmExternalCodesPriceAdjustment.ExternalCodesType.Simple, CodCliente)
            form.ShowDialog(Me)
        End If

    End Sub
    Private Sub BtnReportsPrice_Click(sender As Object, e As EventArgs) Handles BtnReportsPrice.Click
        Dim report As New Report
        Dim sqlString As String = String.Empty
        ' Doubling quotes keeps a customer code that contains an apostrophe inside the SQL
        ' literal.
        sqlString = "SELECT * FROM Codigos_Externos_Cliente_Cb WHERE Cod_Cliente = '" & Replace(CodCliente, "'", "''") & "' ORDER BY Cod_Cliente, Cod_Externo"

        Try
            ' A failure while loading the file or while setting any connection string shows the
            ' same not-found message and ends here.
            report.Load(My.Settings.Reports.ToString & "\Codigos_Externos_Precos.frx")
            ' Every connection in the report is pointed at the application's database.
            For f As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections(f).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            report.Dispose()
            Exit Sub
        End Try
        ' Replaces ADOQuery1's query so that the report lists only this customer's codes, ordered
        ' by code.
        CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = sqlString

        ' PreviewSettings sits in FastReport's shared Config, so this setting also holds for later
        ' previews.
        FastReport.Utils.Config.PreviewSettings.Buttons = CType(8191, FastReport.PreviewButtons)
        report.Show()
        report.Dispose()
    End Sub


End Class
