' Lists documents in a tree so the user can export, copy or group them, depending on the form's
' export type. Load prepares the model context, year filters and list columns. Shown opens the
' database, reads the stock-management configuration and triggers the first data load through the
' search-box handler, which reloads the list whenever the search text changes. OK validates the
' setup, refuses to run while another export is in course, marks an export as in course, runs it
' and then clears that mark with the outcome. Closing clears the mark if a transaction is still
' open, and FormClosed releases the context.
Partial Public Class Tree_Export_Doc
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Declarations"

#End Region

#Region "Events"

    Private Sub Tree_Export_Doc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)

        ' Both flags start False, so the TextChanged raised by assigning the search text below is
        ' ignored. The first real load waits until Shown has opened the database.
        Me._isFormLoaded = False
        Me._isToolStripEditing = False

        ' The context is only created here; Shown opens it, and FormClosed closes it and sets it
        ' to Nothing.
        Me._modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)

        Me._tpDocOrigem = Principal.TpDocOrigem
        Me._tpDocDestino = Principal.TpDocDestino

        ' Inicializações

        Me.ToolStripTextBox1.Text = Me._documentCode

        'Apaga as colunas do cliente
        With DirectCast(Me.TreeListView, WinControls.ListView.ContainerListView)

            ' Columns are hidden by position (6, 7 and 8), so reordering the list's columns
            ' changes which ones are hidden.
            .Columns(6).Hidden = True
            .Columns(7).Hidden = True
            .Columns(8).Hidden = True

            .MultiSelect = True

        End With

        Dim currentYear As Integer = Date.Now.Year
        ' With the current year Y, Ano1 lists Y down to 2000 and Ano2 lists Y down to 2001, so
        ' Ano2 never offers 2000.
        For i As Integer = currentYear To 2000 Step -1
            Me.ToolStripComboBoxAno1.Items.Add(i)
            If i > 2000 Then Me.ToolStripComboBoxAno2.Items.Add(i)
        Next
        ' From January to April, Ano1 defaults to the previous year, otherwise to the current one.
        ' The items are Integers, so the selection matches by value.
        Me.ToolStripComboBoxAno1.SelectedItem = If(Date.Now.Month < 5, (currentYear - 1), currentYear)
        Me.ToolStripComboBoxAno2.SelectedItem = currentYear

        ' Define o ComboBox dos anteriormente exportados
        Me.ToolStripComboBoxExportados.Items.Add("----------")
        Me.ToolStripComboBoxExportados.Items.Add("Exportados")
        ' Index 0 selects the dashes entry, not "Exportados".
        Me.ToolStripComboBoxExportados.SelectedIndex = 0

        ApplyFormLanguage()

    End Sub

    Private Sub Tree_Export_Doc_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ABRIR")

        ' If the database cannot be opened, the failure is logged and shown and the form closes.
        ' If Close throws, End terminates the application, and Exit Sub skips the rest of the
        ' setup.
        If Not Me._modelContext.Open() Then

            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao aceder a base de dados!")

            BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Try
                Me.Close()
            Catch ex As Exception
                End
            End Try

            Exit Sub

        End If

        ' Nothing means the configuration could not be read; the context is closed before the form
        ' is closed.
        Me._stockManagementV2 = Funcoes_Partilhadas.GetStockManagementV2Config()

        If IsNothing(Me._stockManagementV2) Then

            Me._modelContext.Close()

            BrirobexComponents.MessageBox.Show("Erro ao verificar Tipo de Modelo de Gestão de Stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Try
                Me.Close()
            Catch ex As Exception
                End
            End Try

            Exit Sub

        End If

        ' Necessário para forçar o evento TextBox1_TextChanged na primeira vez
        Me._isFormLoaded = True
        ' The flag must be True before this call, or the handler exits at once. Passing Nothing is
        ' harmless because the handler does not read sender or e.
        ToolStripTextBox1_TextChanged(Nothing, Nothing)

    End Sub

    Private Sub Tree_Export_Doc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' The in-course mark is cleared only while a transaction is open, passing False, the same
        ' argument used for failed outcomes in btnOK_Click.
        If Me._modelContext.IsInTransaction Then
            ' Define que deixou de estar em exportação
            Set_Exportacao_Curso_False(False)
        End If

        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")

        Principal.Refresh()

    End Sub

    Private Sub Tree_Export_Doc_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me._modelContext.Close()
        Me._modelContext = Nothing
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Disable buttons to dissable duble click
        btnOK.Enabled = False
        BtnCancel.Enabled = False
        TreeListView.Enabled = False

        Dim messageBoxText As String = String.Empty
        Dim messageIcon As MessageBoxIcon = MessageBoxIcon.None

        ' These are Nullable so an unset value can be told apart from False; the defaults are
        ' applied after SetupExport succeeds.
        Dim isValid As Nullable(Of Boolean) = Nothing
        Dim hasRequest As Nullable(Of Boolean) = Nothing

        Dim finalDate As String = Nothing
        Dim reference As String = Nothing
        Dim useCounter As Nullable(Of Boolean) = Nothing

        Dim lineDiscount As Short = 0
        Dim documentDiscount As Short = 0

        ' When setup fails, the text and icon in messageBoxText and messageIcon are shown, and the
        ' controls are re-enabled.
        If Not SetupExport(messageBoxText, messageIcon, isValid, hasRequest, finalDate, reference, useCounter, lineDiscount, documentDiscount) Then

            BrirobexComponents.MessageBox.Show(messageBoxText, Application.ProductName, MessageBoxButtons.OK, messageIcon)
            btnOK.Enabled = True
            BtnCancel.Enabled = True
            TreeListView.Enabled = True

            Exit Sub

        End If

        ' Define valores por defeito
        isValid = If(IsNothing(isValid), False, isValid)
        hasRequest = If(IsNothing(hasRequest), False, hasRequest)
        finalDate = If(IsNothing(finalDate), False, finalDate)
        reference = If(IsNothing(reference), False, reference)
        useCounter = If(IsNothing(useCounter), False, useCounter)

        ' This is a three-state result: Nothing means the check itself failed, and True means
        ' another export is running. Both cases roll back and let the user retry.
        Dim isExportInCourse As Nullable(Of Boolean) = VerificaExportacaoCurso()

        If IsNothing(isExportInCourse) Then

            ' Rollback Transaction
            SafeTransactionRollback()

            BrirobexComponents.MessageBox.Show("Erro ao verificar exportação em curso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            btnOK.Enabled = True
            BtnCancel.Enabled = True
            TreeListView.Enabled = True

            Exit Sub

        ElseIf isExportInCourse.Value Then

            ' Rollback Transaction
            SafeTransactionRollback()

            BrirobexComponents.MessageBox.Show("De momento não é possivel exportar o documento. Por favor tente de novo dentro de alguns segundos.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            btnOK.Enabled = True
            BtnCancel.Enabled = True
            TreeListView.Enabled = True

            Exit Sub

        End If

        ' Update Progress Bar 
        ToolStripProgressBar1.Visible = True
        ' The status text follows _tpExportacao: EXPORTA means exporting, COPIA means copying, and
        ' any other value gets the grouping text.
        ToolStripStatusLabel1.Text = If(Me._tpExportacao = "EXPORTA", "Exportação em curso...", If(Me._tpExportacao = "COPIA", "Cópia de documento em curso...", "Agrupamento em curso..."))

        Dim result As Integer

        ' If the in-course mark cannot be set, it is cleared again and the form closes without
        ' exporting.
        If Not Set_Exportacao_Curso_True() Then

            ' Logo a seguir da transação em curso
            Set_Exportacao_Curso_False(False)

            Try
                Me.Close()
            Catch ex As Exception
                End
            End Try

        Else

            ' A result of -1 is treated as an error and 0 as a warning, each with an optional
            ' message; any other value is success. Only success passes True when the in-course
            ' mark is cleared.
            result = Inicia_Exportacao(isValid.Value, hasRequest.Value, finalDate, reference, useCounter.Value, messageBoxText, MessageBoxIcon.None)

            If result = -1 Then

                Set_Exportacao_Curso_False(False)

                If Not IsNothing(messageBoxText) AndAlso messageBoxText.Trim.Length > 0 Then BrirobexComponents.MessageBox.Show(messageBoxText, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            ElseIf result = 0 Then

                Set_Exportacao_Curso_False(False)

                If Not IsNothing(messageBoxText) AndAlso messageBoxText.Trim.Length > 0 Then BrirobexComponents.MessageBox.Show(messageBoxText, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Else

                Set_Exportacao_Curso_False(True)

                ' Success messages list the codes collected in _dataExported; a copy shows only
                ' the first code.
                If Me._tpExportacao = "EXPORTA" Then
                    BrirobexComponents.MessageBox.Show("Documento exportado com sucesso com o(s) código(s) " & String.Join(", ", Me._dataExported.ToArray), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf Me._tpExportacao = "COPIA" Then
                    BrirobexComponents.MessageBox.Show("Documento copiado com sucesso com o código " & Me._dataExported.First, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf Me._tpExportacao = "AGRUPA" Then
                    BrirobexComponents.MessageBox.Show("Documentos agrupados com sucesso com o(s) código(s) " & String.Join(", ", Me._dataExported.ToArray), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    BrirobexComponents.MessageBox.Show("???", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            End If

            ' The form closes after every outcome of the export attempt, whether or not it
            ' succeeded.
            Try

                Me.Close()

            Catch ex As Exception
                End
            End Try

        End If

    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

#End Region

#Region "Menu Pesquisa"
    ''' <summary>
    ''' The three search menu items behave as one exclusive choice, and
    ''' ToolStripTextBox1_TextChanged reads it to pick the filter.
    ''' </summary>
    Private Sub CódigoClienteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CódigoClienteToolStripMenuItem.Click
        CódigoClienteToolStripMenuItem.Checked = True
        NomeClienteToolStripMenuItem.Checked = False
        DocumentoToolStripMenuItem.Checked = False
    End Sub

    Private Sub NomeClienteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NomeClienteToolStripMenuItem.Click
        CódigoClienteToolStripMenuItem.Checked = False
        NomeClienteToolStripMenuItem.Checked = True
        DocumentoToolStripMenuItem.Checked = False
    End Sub

    Private Sub DocumentoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DocumentoToolStripMenuItem.Click
        CódigoClienteToolStripMenuItem.Checked = False
        NomeClienteToolStripMenuItem.Checked = False
        DocumentoToolStripMenuItem.Checked = True
    End Sub

    Private Sub ToolStripTextBox1_TextChanged(sender As Object, e As EventArgs) Handles ToolStripTextBox1.TextChanged

        ' Prevent re-entrant
        If Me._isToolStripEditing Or Not Me._isFormLoaded Then Exit Sub

        Me._isToolStripEditing = True

        Cursor.Current = Cursors.WaitCursor

        ' DoEvents lets the wait cursor appear before the possibly long load.
        Application.DoEvents()

        Dim loadOk As Boolean = False

        ' Empty text loads without a filter. Otherwise the trimmed text goes into one of three
        ' LoadData slots: the third argument for document, the fourth for client code, the fifth
        ' for client name. If no menu item is checked, loadOk stays False and the form closes.
        If Me.ToolStripTextBox1.Text.Length = 0 Then
            loadOk = LoadData(Me._tpDocOrigem.ToString, Me._tpDocDestino.ToString, Nothing, Nothing, Nothing)
        Else
            If Me.CódigoClienteToolStripMenuItem.Checked Then
                loadOk = LoadData(Me._tpDocOrigem.ToString, Me._tpDocDestino.ToString, Nothing, Me.ToolStripTextBox1.Text.Trim, Nothing)
            ElseIf Me.NomeClienteToolStripMenuItem.Checked Then
                loadOk = LoadData(Me._tpDocOrigem.ToString, Me._tpDocDestino.ToString, Nothing, Nothing, Me.ToolStripTextBox1.Text.Trim)
            ElseIf Me.DocumentoToolStripMenuItem.Checked Then
                loadOk = LoadData(Me._tpDocOrigem.ToString, Me._tpDocDestino.ToString, Me.ToolStripTextBox1.Text.Trim, Nothing, Nothing)
            End If
        End If

        ' A failed load closes the context and the form. _isToolStripEditing is left True, so no
        ' further reload runs; only a successful load resets the cursor and clears the flag.
        If Not loadOk Then

            Me._modelContext.Close()

            Try
                Me.Close()
            Catch ex As Exception
                End
            End Try

        Else

            Cursor.Current = Cursors.Default

            Me._isToolStripEditing = False

        End If

    End Sub

#End Region

End Class
