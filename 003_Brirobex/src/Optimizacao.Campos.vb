' Event handlers for the optimisation form cover exporting a lot's optimisation, filling the
' product grid for the selected machine, stepping through drawn sheets, saving the sheet image and
' printing. The export handler queries the model context by lot code. It then either writes CNC
' text that was stored earlier to a file or hands off to Exportar_Opt. Sheet navigation shares
' curentSheet, NoUsedSheets and Chapa_Actual with Draw and draw_Dll. Toggling GroupBox2,
' GroupBox4, GpImprime and cmdSaveImage switches which panels of the form are shown.
Imports BrirobexComponents
Imports Brirobex.Model

Partial Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Campos"

    ''' <summary>
    ''' Exports the current lot (CodLote). A lot that already has rows in OptCNC or StockBody is not
    ''' exported again; only its stored CNC text can be saved to a file.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Application.DoEvents()
        Dim _result As Boolean = False
        Dim _query As String = String.Empty
        Dim _params As Dictionary(Of SqlClient.SqlParameter, Object) = Nothing
        Dim _count As Integer = 0
        Dim _cnc As String = String.Empty

        Dim cLte As Object = Me.CodLote

        _params = New Dictionary(Of SqlClient.SqlParameter, Object)()
        _params.Add(New SqlClient.SqlParameter("@ID", SqlDbType.Int), cLte)

        ' Both counts are summed so one scalar tells whether either table holds the lot. For
        ' example, 1 row in OptCNC and 0 in StockBody gives 1, which takes the "already exported"
        ' path.
        _query = "SELECT SUM(dt.Cnt) FROM (" + _
            "SELECT COUNT(*) AS Cnt FROM OptCNC WHERE ID = @ID " + _
            "UNION ALL " + _
            "SELECT COUNT(*) AS Cnt FROM StockBody WHERE BatchID = @ID" + _
            ") dt"
        _count = _modelContext.ExecuteScalar(_query, _params, _result)
        If Not _result Or IsNothing(_count) Then
            MessageBox.Show("Error Checking for Exported Optimization!", Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If _count > 0 Then
            MessageBox.Show("Esta optimização já foi exportada!", Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' A new parameter dictionary is built for the second query, reusing the same lot
            ' value.
            _params = New Dictionary(Of System.Data.SqlClient.SqlParameter, Object)()
            _params.Add(New SqlClient.SqlParameter("@ID", SqlDbType.Int), cLte)

            _query = "SELECT CNC FROM OptCNC WHERE ID = @ID"
            _cnc = _modelContext.ExecuteScalar(_query, _params, _result)
            If Not _result Or IsNothing(_cnc) Then
                MessageBox.Show("Error Reading Exported Optimization!", Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            ' Text made only of whitespace counts as empty and is not written.
            If _cnc.Trim().Length = 0 Then
                MessageBox.Show("Error Reading Exported Optimization (empty)!", Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Dim Flag As Boolean = True
            Dim i = 0
            Dim Caminho As String = String.Empty
            filePath = ""
            ' Tries OPT1, OPT2 and so on under the folder in column 4 of the selected machine row
            ' until a name has no directory. Caminho keeps the base folder as the dialog's start,
            ' and filePath is later replaced by the user's choice.
            Do While (Flag = True)
                i = i + 1
                Caminho = View_MaquinasDataGridView.CurrentRow.Cells(4).Value
                filePath = View_MaquinasDataGridView.CurrentRow.Cells(4).Value & "\OPT" & i

                Flag = My.Computer.FileSystem.DirectoryExists(filePath)
            Loop


            SaveFileDialog1.InitialDirectory = Caminho
            SaveFileDialog1.FileName = CodLote
            SaveFileDialog1.Filter = "Ficheiro de Optimização|*.opt"
            If (SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
                filePath = SaveFileDialog1.FileName
                ' The False argument overwrites an existing file instead of appending to it.
                My.Computer.FileSystem.WriteAllText(filePath, _cnc, False)
            End If
            Return
        End If

        ' Nothing means the configuration could not be read. The handler then logs the last
        ' exception, closes the model context and closes the form.
        _hasOptiviewSockManagement = Funcoes_Partilhadas.GetHasOptiviewSockManagementConfig()
        If IsNothing(_hasOptiviewSockManagement) Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.Close()
            MessageBox.Show("Erro ao verificar Existencia de Optiview na Gestão de Stock!", Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Return
        End If

        ' When Optiview manages stock, the export runs without asking. Otherwise the user must
        ' confirm, because the stock change cannot be undone.
        If _hasOptiviewSockManagement.Equals(True) Then
            Exportar_Opt()
        Else
            If MessageBox.Show( _
                    "Esta operação terá impacto no STOCK e não poderá ser revertida!" + vbCrLf + _
                    "Deseja exportar esta optimização?", _
                    Windows.Forms.Application.ProductName, _
                    MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Exportar_Opt()

            End If
        End If

    End Sub
    Private Sub OptimizaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptimizaçãoToolStripMenuItem.Click

        Me.GroupBox2.Visible = False
        Me.GroupBox4.Visible = False
        Me.GpImprime.Visible = True
        Me.cmdSaveImage.Visible = False

    End Sub
    Private Sub PRODUTOSDataGridView_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles PRODUTOSDataGridView.CellEndEdit
        ' An edit in column 15 is copied to the same column of every other row. A failure on any
        ' single row is ignored.
        If e.ColumnIndex = 15 Then
            ' column15RowChangeIndex is -1 except while copying is under way, so a nested call
            ' during that time returns at once.
            If column15RowChangeIndex > -1 Then
                Exit Sub
            Else
                column15RowChangeIndex = e.RowIndex
            End If

            For i As Integer = 0 To PRODUTOSDataGridView.Rows.Count - 1
                If Not i = column15RowChangeIndex Then
                    Try
                        PRODUTOSDataGridView.Rows(i).Cells(e.ColumnIndex).Value = PRODUTOSDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                    Catch ex As Exception
                    End Try
                End If
            Next
            column15RowChangeIndex = -1
        End If
    End Sub
    Private Sub View_MaquinasDataGridView_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles View_MaquinasDataGridView.SelectionChanged
        Try

            Dim CodForLote As String = Get_CodForLote(My.Forms.Principal.CodLoteOptz)

            ' Every listed language except es-ES picks the same warehouse name. Any other idioma
            ' value leaves ParamName unchanged.
            Select Case My.Settings.idioma
                Case "it-IT"
                    ParamName = "Armazém Chapa"
                Case "fr-FR"
                    ParamName = "Armazém Chapa"
                Case "en-EN"
                    ParamName = "Armazém Chapa"
                Case "pt-PT"
                    ParamName = "Armazém Chapa"
                Case "es-ES"
                    ParamName = "Almacién Hojas"
            End Select


            ' Val returns 0 for an empty or non-numeric supplier code, so such lots use the query
            ' without the supplier filter. Errors, such as having no current machine row, are
            ' swallowed by the Catch.
            If Val(CodForLote) = 0 Then
                Me.PRODUTOSTableAdapter.FillByProdLoteMedidas(Me.BrirobexDataSet.PRODUTOS, My.Forms.Principal.CodProdOptz.ToString, ParamName, View_MaquinasDataGridView.CurrentRow.Cells("MaxChapaX").Value.ToString, View_MaquinasDataGridView.CurrentRow.Cells("MaxChapaY").Value.ToString)
            Else
                Me.PRODUTOSTableAdapter.FillByProdLoteMedidasFor(Me.BrirobexDataSet.PRODUTOS, CodForLote, My.Forms.Principal.CodProdOptz.ToString, ParamName, View_MaquinasDataGridView.CurrentRow.Cells("MaxChapaX").Value.ToString, View_MaquinasDataGridView.CurrentRow.Cells("MaxChapaY").Value.ToString)
            End If
        Catch
        End Try
    End Sub
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        btnNext.Enabled = True
        ' curentSheet is zero-based, while the label shows it one-based. Going back from index 2
        ' shows "2/total".
        If curentSheet <= 0 Then Exit Sub
        curentSheet -= 1

        Draw(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(curentSheet)))

        lblChapa.Text = (curentSheet + 1).ToString & "/" & txtTotalChapas.Text
        Chapa_Actual = Chapa_Actual - 1

        If curentSheet = 0 Then btnPrevious.Enabled = False

    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        btnPrevious.Enabled = True
        ' With NoUsedSheets = 5, the last index is 4. Moving from 3 to 4 shows "5/5" and disables
        ' Next.
        If curentSheet >= NoUsedSheets - 1 Then Exit Sub

        curentSheet += 1

        Draw(draw_Dll.infoSheet(draw_Dll.indexListaDeChapas(curentSheet)))

        lblChapa.Text = (curentSheet + 1).ToString & "/" & txtTotalChapas.Text
        Chapa_Actual = Chapa_Actual + 1

        If curentSheet = NoUsedSheets - 1 Then btnNext.Enabled = False

    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.GroupBox2.Visible = False
        Me.GroupBox4.Visible = True
        Me.cmdSaveImage.Visible = False
    End Sub
    Private Sub cmdSaveImage_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveImage.Click
        bmp = Picture1.Image
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.Dispose()

        Picture1.Image = bmp

        save.Filter = "Bitmap files (*.bmp)|*.bmp|JPG files (*.jpg)|*.jpg|GIF files (*.gif)|*.gif|All files (*.*)|*.*"
        save.FilterIndex = 1
        save.RestoreDirectory = True

        If save.ShowDialog() = DialogResult.OK Then
            ' FilterIndex is one-based and follows the order of the filter string. The fourth
            ' entry, "All files", saves without an explicit format.
            Select Case save.FilterIndex
                Case 1
                    Picture1.Image.Save(save.FileName, System.Drawing.Imaging.ImageFormat.Bmp)
                Case 2
                    Picture1.Image.Save(save.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
                Case 3
                    Picture1.Image.Save(save.FileName, System.Drawing.Imaging.ImageFormat.Gif)
                Case Else
                    Picture1.Image.Save(save.FileName)
            End Select
        End If
    End Sub
    Private Sub BtnPrint_Click(sender As System.Object, e As EventArgs) Handles BtnPrint.Click
        Me.GpImprime.Visible = False
        Me.GroupBox2.Visible = True
        Me.GroupBox3.Enabled = True
        Me.cmdSaveImage.Enabled = True
        Me.GroupBox1.Enabled = False

        ' Margins are in hundredths of an inch, so 50 gives half an inch on each side.
        Me.PrntDoc3.DefaultPageSettings.Margins.Top = 50
        Me.PrntDoc3.DefaultPageSettings.Margins.Left = 50
        Me.PrntDoc3.DefaultPageSettings.Margins.Right = 50
        Me.PrntDoc3.DefaultPageSettings.Margins.Bottom = 50

        ' The preview is modal and closes before the print dialog appears. Printing to the chosen
        ' printer happens only if that dialog returns OK.
        Me.PrintPreviewDialog1.ShowDialog(Me)

        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.PrntDoc3.Print()
        End If

        ' When configured, the document is also printed to the PDF printer, named after the lot.
        ' Any printing error here is ignored.
        If Verifica_Print_OPT_To_PDF() = True Then
            PrntDoc3.DocumentName = CodLote
            PrntDoc3.PrinterSettings.PrinterName = Verifica_Printer_PDF()
            Try
                PrntDoc3.Print()
            Catch
            End Try

        End If


    End Sub

#End Region

End Class
