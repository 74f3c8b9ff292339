' Loads a stored stock communication for one header into the grid and sets the status bar and
' controls to match the view. _LoadStoredData chooses between two queries based on ChkGroup. One
' returns per-product rows from StockComBody; the other returns detail rows from
' StockComBodyDetail joined to Produtos. It then binds the result, lays out the columns, and
' totals the zero-value rows and the positive values. Toggling ChkGroup reruns that load. Checking
' ChkAmount compares quantities in the grid, can record the differences through
' _CreateManualStockNote after the user confirms, reloads through _LoadData, and enables BtnLock
' only if every row passes its check. The shared state is _headerID, which every query filters on,
' _modelContext for data access, and _exists.
Partial Public Class ComunicaStocks
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Data access for the reader and scalar queries. After a failed call, its LastException is
    ''' read to log or report the error.
    ''' </summary>
    Private _modelContext As Brirobex.Model.ModelContext
    Private _headerID As Integer
    ''' <summary>
    ''' When True, BtnLock stays hidden after the amount check, though BtnFillEmptyValues is still
    ''' shown.
    ''' </summary>
    Private _exists As Boolean

    Friend WithEvents DataGridViewX1 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ChkAmount As System.Windows.Forms.CheckBox
    Friend WithEvents BtnLock As System.Windows.Forms.Button
    Friend WithEvents BtnFillEmptyValues As System.Windows.Forms.Button
    Friend WithEvents ChkGroup As System.Windows.Forms.CheckBox
    Friend WithEvents GrpDataFilter As System.Windows.Forms.GroupBox
    Friend WithEvents LblClosingStockValueValue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblClosingStockValueTitle As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblStatusSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblProducts0Value As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblProducts0Title As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblProducts0Separator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblStatusValue As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblLegendInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GrpExport As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Returns False after warning and logging if the query fails, and True once the grid, labels
    ''' and controls are set. ChkGroup decides both the query shape and the column layout, so each
    ''' alias in a query must match a name used in the Columns lookups below.
    ''' </summary>
    Private Function _LoadStoredData() As Boolean

        Dim sql As String
        Dim success As Boolean

        ' SqlParameter objects serve as keys and the dictionary values are their values. The
        ' header id is passed as a parameter instead of being concatenated into the SQL.
        Dim parameterValues As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameterValues.Add(New SqlClient.SqlParameter("@StockComHeaderID", SqlDbType.Int), _headerID)

        If ChkGroup.Checked Then
            sql = "SELECT" & vbCrLf
            sql &= "    scb.ProductCategory" & vbCrLf
            sql &= "    , scb.ProductCode" & vbCrLf
            sql &= "    , scb.ProductDescription" & vbCrLf
            sql &= "    , scb.ProductNumberCode" & vbCrLf
            ' Rounds to two places and then casts, so a stored 3.14159 arrives as 3.14. The grid
            ' and the totals below both see that rounded figure.
            sql &= "    , CAST(ROUND(scb.ClosingStockQuantity, 2) AS DECIMAL(18,2)) AS ClosingStockQuantity" & vbCrLf
            sql &= "    , scb.UnitOfMeasure" & vbCrLf
            sql &= "    , CAST(ROUND(scb.ClosingStockValue, 2) AS DECIMAL(18,2)) AS ClosingStockValue" & vbCrLf
            sql &= "FROM StockComBody scb" & vbCrLf
            sql &= "WHERE" & vbCrLf
            sql &= "    scb.StockComHeaderID = @StockComHeaderID" & vbCrLf
            sql &= "ORDER BY" & vbCrLf
            sql &= "    scb.ID" & vbCrLf
        Else
            sql = "SELECT" & vbCrLf
            sql &= "    scbd.ID" & vbCrLf
            sql &= "    , scbd.ProductCategory" & vbCrLf
            sql &= "    , scbd.ProductID" & vbCrLf
            sql &= "    , scbd.ProductCode" & vbCrLf
            sql &= "    , scbd.ProductDescription" & vbCrLf
            sql &= "    , scbd.ProductNumberCode" & vbCrLf
            ' Heights and widths of zero or less come back as NULL, so the cell shows blank
            ' instead of 0 or a negative number.
            sql &= "    , CASE WHEN scbd.ProductHeight <= 0 THEN NULL ELSE scbd.ProductHeight END AS ProductHeight" & vbCrLf
            sql &= "    , CASE WHEN scbd.ProductWidth <= 0 THEN NULL ELSE scbd.ProductWidth END AS ProductWidth" & vbCrLf
            sql &= "    , CAST(ROUND(scbd.ClosingStockQuantity, 2) AS DECIMAL(18,2)) AS ClosingStockQuantity" & vbCrLf
            sql &= "    , scbd.UnitOfMeasure" & vbCrLf
            sql &= "    , CAST(ROUND(scbd.ClosingStockValue, 2) AS DECIMAL(18,2)) AS ClosingStockValue" & vbCrLf
            sql &= "    , p.Activo AS PActive" & vbCrLf
            sql &= "    , p.Move_Stock AS MoveStock" & vbCrLf
            sql &= "    , scbd.ClosingStockData" & vbCrLf
            sql &= "    , scbd.ClosingStockDataOperation" & vbCrLf
            sql &= "    , scbd.IsActive" & vbCrLf
            sql &= "    , scbd.CreatedAt" & vbCrLf
            sql &= "    , scbd.CreatedBy" & vbCrLf
            sql &= "FROM StockComBodyDetail scbd" & vbCrLf
            ' The outer join keeps detail rows whose ProductID has no matching Produtos row; for
            ' those rows PActive and MoveStock are NULL.
            sql &= "LEFT OUTER JOIN Produtos p ON scbd.ProductID = p.Cod_Auto" & vbCrLf
            sql &= "WHERE" & vbCrLf
            sql &= "    scbd.StockComHeaderID = @StockComHeaderID" & vbCrLf
            sql &= "ORDER BY" & vbCrLf
            sql &= "    scbd.ID" & vbCrLf
        End If

        ' success is filled in by the call. dt is only used after it has been checked.
        Dim dt As DataTable = _modelContext.ExecuteReader(sql, parameterValues, success)

        If Not success Then

            BrirobexComponents.MessageBox.Show("Erro ao ler dados de última comunicação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            _modelContext.LogException(_modelContext.LastException)

            Return False
        End If

        With DataGridViewX1
            ' Clearing the columns first removes the layout of the other query shape. The grid
            ' then builds its columns from dt, which is why the named lookups below work.
            .Columns.Clear()
            .DataSource = dt

            If ChkGroup.Checked Then
                .Columns("ProductCategory").Width = 100
                .Columns("ProductCode").Width = 140
                .Columns("ProductDescription").Width = 200
                .Columns("ProductDescription").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns("ProductNumberCode").Width = 140
                .Columns("ClosingStockQuantity").Width = 125
                .Columns("ClosingStockQuantity").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("UnitOfMeasure").Width = 100
                .Columns("ClosingStockValue").Width = 125
                .Columns("ClosingStockValue").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                LblStatusValue.Text = "Comunicado"
                LblStatusSeparator.Visible = True
                LblProducts0Title.Visible = True

                ' Rows with a value of exactly 0 are counted, positive values are summed, and
                ' negative values are ignored. For example, values 0, 10.50, -3 and 4.25 give
                ' iZeros = 1 and dValue = 14.75.
                Dim iZeros As Integer = 0
                Dim dValue As Decimal = 0
                For Each dr As DataGridViewRow In .Rows
                    If dr.Cells("ClosingStockValue").Value = 0 Then
                        iZeros += 1
                    ElseIf dr.Cells("ClosingStockValue").Value > 0 Then
                        dValue += dr.Cells("ClosingStockValue").Value
                    End If
                Next

                ' The count and the total are converted implicitly to text for the status labels.
                LblProducts0Value.Text = iZeros
                LblProducts0Value.Visible = True
                LblProducts0Separator.Visible = True
                LblClosingStockValueTitle.Visible = True
                LblClosingStockValueValue.Text = dValue
                LblClosingStockValueValue.Visible = True

                ' The grouped view hides the legend and shows the export group; the detail view
                ' does the reverse.
                LblLegendInfo.Visible = False
                GrpDataFilter.Visible = True
                ChkAmount.Visible = True
                ChkGroup.Visible = True
                GrpExport.Visible = True
            Else
                ' ID stays in the bound table but is hidden, because it is only used for ordering.
                .Columns("ID").Visible = False
                .Columns("ProductCategory").Width = 55
                .Columns("ProductCategory").HeaderText = "Category"
                .Columns("ProductID").Width = 50
                .Columns("ProductID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("ProductID").HeaderText = "PID"
                .Columns("ProductCode").Width = 140
                .Columns("ProductCode").HeaderText = "Code"
                .Columns("ProductDescription").Width = 200
                .Columns("ProductDescription").HeaderText = "Description"
                .Columns("ProductNumberCode").Width = 140
                .Columns("ProductNumberCode").Visible = False
                .Columns("ProductHeight").Width = 75
                .Columns("ProductHeight").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("ProductHeight").HeaderText = "Height"
                .Columns("ProductWidth").Width = 75
                .Columns("ProductWidth").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("ProductWidth").HeaderText = "Width"
                .Columns("ClosingStockQuantity").Width = 70
                .Columns("ClosingStockQuantity").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("ClosingStockQuantity").HeaderText = "Quantity"
                .Columns("UnitOfMeasure").Width = 30
                .Columns("UnitOfMeasure").HeaderText = "Unit"
                .Columns("ClosingStockValue").Width = 65
                .Columns("ClosingStockValue").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns("ClosingStockValue").HeaderText = "Value"
                .Columns("PActive").Width = 60
                .Columns("MoveStock").Width = 70
                .Columns("ClosingStockData").Width = 40
                .Columns("ClosingStockData").HeaderText = "Data"
                .Columns("ClosingStockDataOperation").Width = 200
                .Columns("ClosingStockDataOperation").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns("ClosingStockDataOperation").HeaderText = "Operation"
                .Columns("IsActive").Width = 50
                .Columns("IsActive").Visible = False
                .Columns("CreatedAt").Width = 105
                .Columns("CreatedAt").Visible = False
                .Columns("CreatedBy").Width = 80
                .Columns("CreatedBy").Visible = False

                LblStatusValue.Text = "Comunicado"
                LblStatusSeparator.Visible = True
                LblProducts0Title.Visible = True
                LblLegendInfo.Visible = True

                Dim iZeros As Integer = 0
                Dim dValue As Decimal = 0
                For Each dr As DataGridViewRow In .Rows
                    If dr.Cells("ClosingStockValue").Value = 0 Then
                        iZeros += 1
                    ElseIf dr.Cells("ClosingStockValue").Value > 0 Then
                        dValue += dr.Cells("ClosingStockValue").Value
                    End If
                Next

                LblProducts0Value.Text = iZeros
                LblProducts0Value.Visible = True
                LblProducts0Separator.Visible = True
                LblClosingStockValueTitle.Visible = True
                LblClosingStockValueValue.Text = dValue
                LblClosingStockValueValue.Visible = True

                GrpDataFilter.Visible = True
                ChkAmount.Visible = True
                ChkGroup.Visible = True
                GrpExport.Visible = False
            End If

            ' Full-row selection is set after both layouts, so it applies to either view.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

        End With

        Return True

    End Function

    ''' <summary>
    ''' Returns a nullable result. True means exactly one header has _headerID, False means none
    ''' does, and Nothing means the check could not be trusted. message always receives the reason,
    ''' and ex is filled in only when the query itself fails.
    ''' </summary>
    Private Function _ExistsInDatabase(Optional ByRef message As String = "", Optional ByRef ex As Exception = Nothing) As Boolean?

        Dim sql As String = "SELECT COUNT(*) AS Cnt FROM StockComHeader WHERE ID = @ID"
        Dim success As Boolean = False

        Dim parameterValues As New Dictionary(Of SqlClient.SqlParameter, Object)
        parameterValues.Add(New SqlClient.SqlParameter("@ID", SqlDbType.Int), _headerID)

        ' Both outputs are reset first, so a caller that reuses its variables never sees a message
        ' or exception left over from an earlier call.
        message = String.Empty
        ex = Nothing

        Dim result As Object = _modelContext.ExecuteScalar(sql, parameterValues, success)

        If Not success Then
            message = "Erro ao Verificar Existência de Comunicação!"
            ex = _modelContext.LastException
            Return Nothing
        End If

        ' A non-numeric scalar, such as a null result, is reported as unexpected. The numeric
        ' comparisons below only run after this check.
        If Not IsNumeric(result) Then
            message = "Erro ao Verificar Existência de Comunicação (resultado inesperado)!"
            Return Nothing
        End If

        ' Because ID is matched by equality, a count above 1 means duplicate headers. That case is
        ' treated as an error, not as existence.
        If result <> 0 And result <> 1 Then
            message = "Erro ao Verificar Existência de Comunicação (contagem incoerente)!"
            Return Nothing
        End If

        Return If(result = 1, True, False)

    End Function

    ''' <summary>
    ''' Every toggle reruns the query and rebuilds the grid, so nothing is cached between the two
    ''' views.
    ''' </summary>
    Private Sub ChkGroup_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkGroup.CheckedChanged
        _LoadStoredData()
    End Sub

    ''' <summary>
    ''' Only the change to checked does any work. Unchecking, including the programmatic resets
    ''' below, falls straight through.
    ''' </summary>
    Private Sub ChkAmount_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkAmount.CheckedChanged

        If ChkAmount.Checked Then

            ' The box is disabled while the work runs. It is re-enabled only on the cancel and
            ' failed-note paths, so after success it stays checked and disabled.
            ChkAmount.Enabled = False

            ' Verificar se existem diferenças de Stock duma contagem anterior...
            Dim dDifferences As New Dictionary(Of Long, Decimal)
            ' The indexer stores each difference under ProductID, so a repeated product overwrites
            ' the earlier entry instead of throwing. The difference is the quantity minus the
            ' default, for example 8 against 10 gives -2.
            For Each dr As DataGridViewRow In DataGridViewX1.Rows
                If dr.Cells("ClosingStockDefaultQuantity").Value <> dr.Cells("ClosingStockQuantity").Value Then
                    dDifferences(dr.Cells("ProductID").Value) = dr.Cells("ClosingStockQuantity").Value - dr.Cells("ClosingStockDefaultQuantity").Value
                End If
            Next

            If dDifferences.Count > 0 Then

                ' Emitir aviso e perguntar se deve prosseguir com a criação da nota
                If BrirobexComponents.MessageBox.Show("Confirma a criação de Nota de Stock Manual para Ajuste de Stock?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then
                    ' Setting Checked back to False raises this handler again, which returns at
                    ' once because the box is now unchecked.
                    ChkAmount.Checked = False
                    ChkAmount.Enabled = True
                    Exit Sub
                End If

                ' Criar uma Nota Manual que assenta as diferenças
                If Not _CreateManualStockNote(dDifferences) Then
                    ChkAmount.Checked = False
                    ChkAmount.Enabled = True
                    Exit Sub
                End If

            End If

            If Not _exists Then
                BtnLock.Visible = True
            End If
            BtnFillEmptyValues.Visible = True

            ' The grid is reloaded before the lock check, so the loop below reads the refreshed
            ' rows.
            _LoadData()

            ' Ativar o Botão de Travão caso exista contagem a 100%.
            Dim bStop As Boolean = True
            For Each dr As DataGridViewRow In DataGridViewX1.Rows
                If dr.Cells("ClosingStockQuantity").Value <> 0 And (Not IsNumeric(dr.Cells("ClosingStockValue").Value) Or dr.Cells("IsActive").Value <> True) Then
                    bStop = False
                    Exit For
                End If
            Next
            If bStop Then
                BtnLock.Enabled = True
            End If

        End If

    End Sub

End Class
