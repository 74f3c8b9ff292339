' Builds and checks the set of document lines to export from a tree list view, where top-level
' nodes are documents and their child nodes are document lines. GetDataToExport reads the selected
' documents and lines into a map from document code to line IDs, plus quantity and checksum maps
' keyed by line ID. SetupExport runs before an export. It checks that the selection is consistent,
' calls GetDataToExport and re-reads every line from the model to confirm the form is current. It
' then applies the rules of the mode in _tpExportacao ("EXPORTA", "AGRUPA" or "COPIA") and leaves
' the validated map in _dataToExport. The year combo handlers keep the two years in order and
' refresh the list through ToolStripTextBox1_TextChanged, using _isToolStripEditing so their own
' SelectedItem changes do not re-enter them.
Imports Brirobex.Model

Partial Public Class Tree_Export_Doc
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Init Form"

    ''' <summary>
    ''' Returns a map from each selected document's code to the line IDs to export, and replaces
    ''' both ByRef arguments with new maps from line ID to the form's quantity (sub-item 6) and
    ''' checksum (sub-item 7). A document with no selected lines contributes all its lines;
    ''' otherwise only its selected lines count. In "EXPORTA" mode, lines whose quantity is not
    ''' above zero are left out, so a document can end up with an empty list.
    ''' </summary>
    Private Function GetDataToExport(Optional ByRef dataQuantity As Dictionary(Of Long, Decimal) = Nothing, Optional ByRef dataChecksum As Dictionary(Of Long, String) = Nothing) As Dictionary(Of String, List(Of Long))

        Dim dataLDoc As Dictionary(Of String, List(Of Long))
        Dim selectedLnLn As Integer

        dataLDoc = New Dictionary(Of String, List(Of Long))
        dataQuantity = New Dictionary(Of Long, Decimal)
        dataChecksum = New Dictionary(Of Long, String)

        With TreeListView

            For i = 0 To .Nodes.Count - 1

                ' Counter of selected lines for the current document; it decides between
                ' whole-document and selected-lines mode below.
                selectedLnLn = 0

                ' Documents whose header is not selected are skipped entirely, even if some of
                ' their lines are selected; SetupExport rejects that case before calling here.
                If Not .Nodes(i).Selected Then
                    GoTo NextLnDocIteration
                Else

                    Dim docCode As String
                    docCode = CType(.Nodes(i), WinControls.ListView.ContainerListViewObject).Text
                    ' Dictionary.Add throws if two selected document nodes show the same text.
                    dataLDoc.Add(docCode, New List(Of Long))

                    For j = 0 To .Nodes(i).GetNodeCount(True) - 1
                        If .Nodes(i).Nodes(j).Selected Then selectedLnLn += 1
                    Next

                    ' No line picked under a selected header means the whole document is taken.
                    If selectedLnLn = 0 Then

                        For j = 0 To .Nodes(i).GetNodeCount(True) - 1
                            If _tpExportacao = "EXPORTA" Then

                                ' CDec throws if the quantity text is not numeric. A line showing
                                ' 0 is dropped, so a document whose lines are all at 0 keeps an
                                ' empty list, which SetupExport then refuses.
                                If CDec(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(6).Text.Trim) > 0 Then
                                    dataLDoc(docCode).Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text)
                                    ' Sub-item 5 holds the line ID and is converted implicitly to
                                    ' the Long key; a repeated line ID would make Add throw.
                                    dataQuantity.Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text, CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(6).Text.Trim)
                                    dataChecksum.Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text, CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(7).Text.Trim)
                                End If

                            Else

                                ' Outside "EXPORTA" every line is taken whatever its quantity, so
                                ' zero-quantity lines reach SetupExport, where the per-document
                                ' total is checked.
                                dataLDoc(docCode).Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text)
                                dataQuantity.Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text, CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(6).Text.Trim)
                                dataChecksum.Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text, CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(7).Text.Trim)

                            End If

                        Next

                    Else

                        ' Same filtering as above, applied only to the lines the user selected.
                        For j = 0 To .Nodes(i).GetNodeCount(True) - 1
                            If .Nodes(i).Nodes(j).Selected Then
                                If _tpExportacao = "EXPORTA" Then

                                    If CDec(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(6).Text.Trim) > 0 Then
                                        dataLDoc(docCode).Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text)
                                        dataQuantity.Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text, CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(6).Text.Trim)
                                        dataChecksum.Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text, CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(7).Text.Trim)
                                    End If

                                Else

                                    dataLDoc(docCode).Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text)
                                    dataQuantity.Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text, CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(6).Text.Trim)
                                    dataChecksum.Add(CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(5).Text, CType(.Nodes(i).Nodes(j), WinControls.ListView.ContainerListViewObject).SubItems(7).Text.Trim)

                                End If
                            End If
                        Next

                    End If

                End If

NextLnDocIteration:

            Next

        End With

        Return (dataLDoc)

    End Function

#End Region

#Region "Events"

    ''' <summary>
    ''' Keeps the first year within 2000–2999 and not after the second year, then refreshes the
    ''' list. For example, with years 2019 and 2017 the first becomes 2017. An invalid second year
    ''' is reset to the current year. An invalid first year is reset to last year from January to
    ''' April and to the current year otherwise.
    ''' </summary>
    Private Sub ToolStripComboBoxAno1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBoxAno1.SelectedIndexChanged

        ' Assigning SelectedItem below raises SelectedIndexChanged again; the flag makes those
        ' nested calls, and the other combo's handler, return at once.
        If _isToolStripEditing Then Exit Sub

        _isToolStripEditing = True

        If IsNumeric(ToolStripComboBoxAno1.SelectedItem) Then
            ' SelectedItem is an Object, so these comparisons rely on late-bound conversion, which
            ' IsNumeric has just made possible.
            If ToolStripComboBoxAno1.SelectedItem >= 2000 And ToolStripComboBoxAno1.SelectedItem < 3000 Then
                If IsNumeric(ToolStripComboBoxAno2.SelectedItem) Then
                    If ToolStripComboBoxAno2.SelectedItem >= 2000 And ToolStripComboBoxAno2.SelectedItem < 3000 Then
                        If ToolStripComboBoxAno1.SelectedItem > ToolStripComboBoxAno2.SelectedItem Then
                            ToolStripComboBoxAno1.SelectedItem = ToolStripComboBoxAno2.SelectedItem
                        End If
                    Else
                        ToolStripComboBoxAno2.SelectedItem = Date.Now.Year
                    End If
                Else
                    ToolStripComboBoxAno2.SelectedItem = Date.Now.Year
                End If
            Else
                ' Months 1–4 default the start year to the previous year, so early in a year the
                ' range still covers last year's documents.
                If Date.Now.Month < 5 Then
                    ToolStripComboBoxAno1.SelectedItem = Date.Now.Year - 1
                Else
                    ToolStripComboBoxAno1.SelectedItem = Date.Now.Year
                End If
            End If
        Else
            If Date.Now.Month < 5 Then
                ToolStripComboBoxAno1.SelectedItem = Date.Now.Year - 1
            Else
                ToolStripComboBoxAno1.SelectedItem = Date.Now.Year
            End If
        End If

        _isToolStripEditing = False

        ' Runs after the flag is cleared so the refresh happens once, with the final pair of
        ' years.
        ToolStripTextBox1_TextChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Mirror of the first-year handler for the second year, whose valid range starts at 2001. A
    ''' second year earlier than the first is raised to match the first. An invalid first year is
    ''' reset with the same January–April rule, and an invalid second year becomes the current year.
    ''' </summary>
    Private Sub ToolStripComboBoxAno2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBoxAno2.SelectedIndexChanged

        If _isToolStripEditing Then Exit Sub

        _isToolStripEditing = True

        If IsNumeric(ToolStripComboBoxAno2.SelectedItem) Then
            If ToolStripComboBoxAno2.SelectedItem >= 2001 And ToolStripComboBoxAno2.SelectedItem < 3000 Then
                If IsNumeric(ToolStripComboBoxAno1.SelectedItem) Then
                    If ToolStripComboBoxAno1.SelectedItem >= 2000 And ToolStripComboBoxAno1.SelectedItem < 3000 Then
                        If ToolStripComboBoxAno2.SelectedItem < ToolStripComboBoxAno1.SelectedItem Then
                            ToolStripComboBoxAno2.SelectedItem = ToolStripComboBoxAno1.SelectedItem
                        End If
                    Else
                        If Date.Now.Month < 5 Then
                            ToolStripComboBoxAno1.SelectedItem = Date.Now.Year - 1
                        Else
                            ToolStripComboBoxAno1.SelectedItem = Date.Now.Year
                        End If
                    End If
                Else
                    If Date.Now.Month < 5 Then
                        ToolStripComboBoxAno1.SelectedItem = Date.Now.Year - 1
                    Else
                        ToolStripComboBoxAno1.SelectedItem = Date.Now.Year
                    End If
                End If
            Else
                ToolStripComboBoxAno2.SelectedItem = Date.Now.Year
            End If
        Else
            ToolStripComboBoxAno2.SelectedItem = Date.Now.Year
        End If

        _isToolStripEditing = False

        ToolStripTextBox1_TextChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Re-runs the filter with the current text and years.
    ''' </summary>
    Private Sub BtnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRefresh.Click

        ToolStripTextBox1_TextChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Restores the default filter: empty text, the usual start year and the current year as the
    ''' end year.
    ''' </summary>
    Private Sub BtnClearFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClearFilter.Click

        ' Set first so that clearing the text and changing both combos does not trigger one
        ' refresh per change.
        _isToolStripEditing = True

        ToolStripTextBox1.Text = String.Empty
        If Date.Now.Month < 5 Then
            ToolStripComboBoxAno1.SelectedItem = Date.Now.Year - 1
        Else
            ToolStripComboBoxAno1.SelectedItem = Date.Now.Year
        End If

        ToolStripComboBoxAno2.SelectedItem = Date.Now.Year

        ' Processes the change events still queued while the flag is set, so they return without
        ' refreshing before the single refresh below.
        System.Windows.Forms.Application.DoEvents()

        _isToolStripEditing = False

        ToolStripTextBox1_TextChanged(Nothing, Nothing)

    End Sub

#End Region

    ''' <summary>
    ''' Returns True when the selection may be exported. On False, message and messageIcon hold the
    ''' text for the caller to show. Each ByRef answer that is already set is used as given; answers
    ''' gathered here are written back, so a later call with the same variables skips the prompts.
    ''' On success _dataToExport holds only the documents that passed every check.
    ''' </summary>
    Private Function SetupExport(Optional ByRef message As String = "", Optional ByRef messageIcon As MessageBoxIcon = Nothing, Optional ByRef groupDocumentsAnswer As Boolean? = Nothing, Optional ByRef docBOnlySomeLinesExportAnswer As Boolean? = Nothing, Optional ByRef supplierDocumentCodeAnswer As String = Nothing, Optional ByRef supplierDocumentDateAnswer As String = Nothing, Optional ByRef finishDocumentAnswer As Boolean? = Nothing, Optional ByRef dataToExportLinesCount As Int16 = Nothing, Optional ByRef documentLinesCount As Int16 = Nothing) As Boolean 'função que delimita as acções pré-exportação

        ' Nothing selected at all, neither headers nor lines.
        If (CType(Me.TreeListView, WinControls.ListView.ContainerListView)).SelectedItems.Count = 0 Then
            message = "Sem Documentos Selecionados!"
            messageIcon = MessageBoxIcon.Information
            SetupExport = False
            Exit Function
        End If

        Dim i As Integer
        Dim j As Integer

        Dim selectedDocumentsCount As Integer = 0
        Dim selectedDocumentLinesCount As Integer = 0

        Dim selectedOfDocumentsCount As Integer = 0
        Dim selectedOfDocumentsLinesCount As Integer = 0

        With TreeListView

            For i = 0 To .Nodes.Count - 1

                ' A selected line under an unselected header is refused, because GetDataToExport
                ' would ignore it silently.
                If Not .Nodes(i).Selected AndAlso .Nodes(i).GetNodeCount(True) > 0 Then
                    For j = 0 To .Nodes(i).GetNodeCount(True) - 1
                        If .Nodes(i).Nodes(j).Selected Then
                            message = "Nem todos os cabeçalhos dos documentos estão selecionados!"
                            messageIcon = MessageBoxIcon.Information
                            SetupExport = False
                            Exit Function
                        End If
                    Next
                End If

                ' Counts selected headers and, under them, all lines and selected lines; the
                ' "AGRUPA" checks below use these counts.
                If .Nodes(i).Selected Then

                    selectedDocumentsCount += 1
                    selectedOfDocumentsCount += 1

                    If .Nodes(i).GetNodeCount(True) > 0 Then

                        For j = 0 To .Nodes(i).GetNodeCount(True) - 1

                            selectedDocumentLinesCount += 1

                            If .Nodes(i).Nodes(j).Selected Then
                                selectedOfDocumentsLinesCount += 1
                            End If
                        Next

                    End If

                End If

            Next

        End With

        ' Grouping works only on whole documents: any individually selected line rejects the
        ' request.
        If _tpExportacao = "AGRUPA" Then
            If selectedOfDocumentsCount < selectedDocumentsCount Then
                message = "Só podem ser agrupados documentos completos!"
                messageIcon = MessageBoxIcon.Exclamation
                SetupExport = False
                Exit Function
            ElseIf selectedOfDocumentsLinesCount > 0 Then
                message = "Só podem ser agrupados documentos completos!"
                messageIcon = MessageBoxIcon.Exclamation
                SetupExport = False
                Exit Function
            End If
        End If

        Dim dataQuantity As Dictionary(Of Long, Decimal) = Nothing
        Dim dataChecksum As Dictionary(Of Long, String) = Nothing
        ' Cleared for the export that follows this setup.
        _dataExported = New List(Of String)()
        _dataToExport = Me.GetDataToExport(dataQuantity, dataChecksum)

        ' Empty only when no header was selected.
        If _dataToExport.Count = 0 Then
            message = "Tem de seleccionar o código dos documentos!"
            messageIcon = MessageBoxIcon.Information
            SetupExport = False
            Exit Function
        End If

        ' Both maps stay empty when every selected document ended with no qualifying lines, for
        ' example all quantities at 0 in "EXPORTA" mode.
        If dataChecksum.Count = 0 Or dataQuantity.Count = 0 Then
            message = "Erro ao ler checksum e quantidades de linhas de formulário!"
            messageIcon = MessageBoxIcon.Error
            SetupExport = False
            Exit Function
        End If

        Dim checkedDataToExport As Dictionary(Of String, List(Of Long)) = New Dictionary(Of String, List(Of Long))()

        ' Walks the documents from last to first. Each one that passes every check is copied into
        ' checkedDataToExport, which then replaces _dataToExport, and the first failure aborts the
        ' whole setup.
        For i = _dataToExport.Count - 1 To 0 Step -1

            If _dataToExport(_dataToExport.Keys(i)).Count = 0 Then
                message = String.Format("O documento {0} não tem linhas para exportar!", _dataToExport.Keys(i))
                messageIcon = MessageBoxIcon.Exclamation
                SetupExport = False
                Exit Function
            End If

            Dim exportedQuantity As Decimal = 0

            For Each docLinha In _dataToExport(_dataToExport.Keys(i))

                ' Every ID in a document's list was added to both maps together in
                ' GetDataToExport, so these lookups find their keys.
                Dim dataToExportChecksum = dataChecksum(docLinha)
                Dim dataToExportQuantity = dataQuantity(docLinha)

                exportedQuantity += dataToExportQuantity

                ' Reloads the line from the model to compare the stored values with what the form
                ' displays.
                Dim documentoLnTb As DocumentoLnTable = New DocumentoLnTable(Me._modelContext, docLinha, Nothing)
                If Not documentoLnTb.Refresh() Then
                    message = "Erro ao ler linha de documento de origem!"
                    messageIcon = MessageBoxIcon.Error
                    SetupExport = False
                    Exit Function

                ElseIf Not IsNumeric(documentoLnTb.Quantidade) Then
                    message = "Erro ao ler quantidade de linha de documento de origem!"
                    messageIcon = MessageBoxIcon.Error
                    SetupExport = False
                    Exit Function

                End If

                Dim docLineChecksum = Me.GetLineExportChecksum(docLinha)

                ' Only "EXPORTA" subtracts the quantity already exported for this
                ' origin/destination type pair; a negative result signals a failed read.
                Dim lineExportedQuantity = If(_tpExportacao = "EXPORTA", Me.GetLineExportExportedQuantity(docLinha, _tpDocOrigem, _tpDocDestino), 0)

                If lineExportedQuantity < 0 Then
                    message = "Erro ao ler quantidade exportada de linha de documento de origem!"
                    messageIcon = MessageBoxIcon.Error
                    SetupExport = False
                    Exit Function
                End If

                ' Remaining quantity. For example, stored quantity 10 with 4 already exported
                ' gives 6, and the form must show exactly 6.
                Dim lineDataQty As Decimal = documentoLnTb.Quantidade - lineExportedQuantity

                ' A checksum or quantity mismatch means the line changed after the form was
                ' loaded, so the user must restart instead of exporting stale data.
                If Not dataToExportChecksum.Equals(docLineChecksum) Or Not dataToExportQuantity.Equals(lineDataQty) Then
                    message = "Os dados no formulário não estão atualizados. Por favor, reinicie o processo de exportação!"
                    messageIcon = MessageBoxIcon.Exclamation
                    SetupExport = False
                    Exit Function
                End If

            Next

            ' Sum of the form quantities for this document. It can be 0 outside "EXPORTA", where
            ' zero lines are not filtered out.
            If exportedQuantity = 0 Then
                message = String.Format("O documento {0} não tem quantidades para exportar!", _dataToExport.Keys(i))
                messageIcon = MessageBoxIcon.Exclamation
                SetupExport = False
                Exit Function
            End If

            checkedDataToExport.Add(_dataToExport.Keys(i), _dataToExport(_dataToExport.Keys(i)))

        Next

        _dataToExport = checkedDataToExport

        ' Grouping needs at least two documents left after the checks.
        If _dataToExport.Count < 2 AndAlso _tpExportacao = "AGRUPA" Then
            message = "Não existem documentos para agrupar!"
            messageIcon = MessageBoxIcon.Exclamation
            SetupExport = False
            Exit Function
        End If

        ' The rules for several documents apply only when more than one document remains; a single
        ' document skips straight to "not grouped".
        If _dataToExport.Count > 1 Then

            For Each docCode In _dataToExport.Keys

                Dim documentoTb As DocumentoCbTable = New DocumentoCbTable(Me._modelContext, Nothing, docCode)
                If Not documentoTb.Refresh() Then
                    message = "Erro ao ler documento de origem!"
                    messageIcon = MessageBoxIcon.Error
                    SetupExport = False
                    Exit Function
                End If

                ' Any document with a down-payment header blocks a multi-document operation in
                ' every mode; only the message wording changes.
                If Not IsNothing(documentoTb.DownPaymentHeaderID) Then
                    If _tpExportacao = "EXPORTA" Then
                        message = "Não pode exportar mais que um documento sempre que exista um processo de adiantamento!"
                    ElseIf _tpExportacao = "AGRUPA" Then
                        message = "Não pode agrupar documentos sempre que exista um processo de adiantamento!"
                    Else
                        message = "Não pode copiar mais que um documento sempre que exista um processo de adiantamento!"
                    End If
                    messageIcon = MessageBoxIcon.Exclamation
                    SetupExport = False
                    Exit Function
                End If

            Next

            ' Asked only once; a value passed in by the caller is used without prompting.
            If IsNothing(groupDocumentsAnswer) Then

                ' A dialog must not open while the model context holds an open transaction.
                If _modelContext.IsInTransaction Then
                    message = "Transação Inválida para Intervenção de Utilizador!"
                    messageIcon = MessageBoxIcon.Error
                    SetupExport = False
                    Exit Function
                End If

                ' "EXPORTA" asks the user and "AGRUPA" always groups. "COPIA" leaves the answer
                ' Nothing, which reads as False below.
                If _tpExportacao = "EXPORTA" Then

                    Dim answer As DialogResult = BrirobexComponents.MessageBox.Show("Seleccionou mais de um documento. Deseja exportar os documentos no modo agrupado ?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If answer = DialogResult.Yes Then
                        groupDocumentsAnswer = True
                    Else
                        groupDocumentsAnswer = False
                    End If

                ElseIf _tpExportacao = "AGRUPA" Then
                    groupDocumentsAnswer = True
                End If

            End If

            If groupDocumentsAnswer.GetValueOrDefault() Then

                Dim lastEntidade As String = [String].Empty

                For Each docCode In _dataToExport.Keys

                    ' Nothing here means the entity code could not be read.
                    Dim codEntidade As String = Me.VerificaCodigoEntidade(docCode)

                    If IsNothing(codEntidade) Then

                        message = "Erro ao ler código de entidade!"
                        messageIcon = MessageBoxIcon.Error
                        SetupExport = False
                        Exit Function

                    Else

                        ' The first document sets the reference entity; any later document with a
                        ' different entity rejects grouping.
                        If lastEntidade = [String].Empty Then
                            lastEntidade = codEntidade
                        ElseIf lastEntidade <> codEntidade Then
                            If _tpExportacao = "EXPORTA" Then
                                message = "Para exportar em modo agrupado tem que seleccionar documentos relativos à mesma entidade!"
                            ElseIf _tpExportacao = "AGRUPA" Then
                                message = "Para agrupar documentos tem que seleccionar documentos relativos à mesma entidade!"
                            End If
                            messageIcon = MessageBoxIcon.Information
                            SetupExport = False
                            Exit Function
                        End If

                    End If

                Next

            End If

        Else
            ' A single document is never grouped.
            groupDocumentsAnswer = False
        End If

        If IsNothing(finishDocumentAnswer) Then

            If _modelContext.IsInTransaction Then
                message = "Transação Inválida para Intervenção de Utilizador!"
                messageIcon = MessageBoxIcon.Error
                SetupExport = False
                Exit Function
            End If

            If _tpExportacao = "EXPORTA" Then

                ' Only origin type 3 exported to destination type 5 lets the user keep the origin
                ' document open; every other export pair finishes it.
                If _tpDocOrigem = 3 And _tpDocDestino = 5 Then

                    Dim answer As DialogResult = BrirobexComponents.MessageBox.Show("Pretende Finalizar o Documento de Origem?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If answer = DialogResult.Yes Then
                        finishDocumentAnswer = True
                    Else
                        finishDocumentAnswer = False
                    End If

                Else
                    finishDocumentAnswer = True
                End If

            ElseIf _tpExportacao = "AGRUPA" Then
                ' Grouping always finishes the source documents, and copying never does.
                finishDocumentAnswer = True
            ElseIf _tpExportacao = "COPIA" Then
                finishDocumentAnswer = False
            End If

        End If

        ' Destination types listed as supplier documents need the supplier's document code and
        ' date, asked for only if either is missing or empty.
        If DocumentoCbTable.TipoDocumentosFornecedor.Contains(_tpDocDestino) Then
            If IsNothing(supplierDocumentCodeAnswer) Or [String].Empty.Equals(supplierDocumentCodeAnswer) Or IsNothing(supplierDocumentDateAnswer) Or [String].Empty.Equals(supplierDocumentDateAnswer) Then

                ' If the dialog is cancelled, the answers stay empty and the check below rejects
                ' the export.
                Dim docData As CodDataDocFor = New CodDataDocFor()
                Dim docForResult As DialogResult = docData.ShowDialog()

                If docForResult = DialogResult.OK Then
                    supplierDocumentCodeAnswer = docData.TextBox1.Text.ToString
                    supplierDocumentDateAnswer = docData.MonthCalendar1.SelectionStart.ToShortDateString
                End If

                ' ShowDialog does not dispose the form when it closes, so it is disposed here.
                docData.Dispose()

            End If

            ' Re-checked after the dialog, because the user may have cancelled or left a field
            ' blank.
            If IsNothing(supplierDocumentCodeAnswer) Or [String].Empty.Equals(supplierDocumentCodeAnswer) Or
                            IsNothing(supplierDocumentDateAnswer) Or [String].Empty.Equals(supplierDocumentDateAnswer) Then

                message = "Tem que inserir o Código e Data de Documento de Fornecedor!"
                messageIcon = MessageBoxIcon.Warning

                SetupExport = False
                Exit Function

            End If
        End If

        ' Reached only when every check passed and every needed answer is set.
        SetupExport = True

    End Function


End Class
