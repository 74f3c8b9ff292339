' Handles several events of the Documentos form: giving one cost centre to every line of the
' document, blocking changes to a line's edge counts once edge work is recorded, and checking the
' NIF when it or the country changes. The NIF path runs from TextChanged, which sets the Modified
' flag, to Validated, and then to FormVerificaNIF. FormVerificaNIF fills empty fields from the
' customer or supplier table and then, for Portugal only, calls VerificaNIF and colours the box by
' the result. Each edge-count Enter handler saves state in form fields that its Validating handler
' later restores. Database access uses the connection string in My.Settings.
Imports Brirobex.ModuleDoc
Imports Brirobex.DBAccess
Imports System.Data.SqlClient
Imports Brirobex.ModuleGeneral
Imports System.Collections.Generic
Imports Brirobex.Model

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Enviar Email"

#End Region

#Region "Imprimir Documento"

#End Region

#Region "Importar Contacto"

#End Region

#Region "Renumerar Linhas"


#End Region

#Region "Atribuir Centros de Custo a Todas as Linhas"

    ''' <summary>
    ''' Applies the cost centre picked in the CentrosCustos dialog to every DOCUMENTO_LN row of the
    ''' open document, then reloads the lines grid. Nothing happens if the licence check fails, if
    ''' the document is already issued, or if the dialog is closed without OK.
    ''' </summary>
    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click

        ' A licence result of zero or more counts as expired. Only a negative value lets the
        ' action go on.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If Not isDocumentIssued(Codigo_AutoTextBox.Text) Then

            ' The dialog opens with the "Pick" argument. After OK, the value is read from the
            ' grid's current row, so that row is the user's choice.
            Dim CentrosCustosForm As New CentrosCustos("Pick")
            CentrosCustosForm.MaximizeBox = False
            CentrosCustosForm.MinimizeBox = False
            If CentrosCustosForm.ShowDialog = Windows.Forms.DialogResult.OK Then

                ' One UPDATE touches every line whose CODIGO matches this document. The picked
                ' value comes from column index 1 of the current row, and its single quotes are
                ' doubled so it can sit inside the SQL literal. CLng throws if the code box is not
                ' numeric.
                Executa_Query_Sem_Retorno_Com_OK("UPDATE DOCUMENTO_LN SET CTRCUSTOS = '" + CentrosCustosForm.CENTROSCUSTOSDataGridView.CurrentRow.Cells(1).Value.ToString.Replace("'", "''") + "' WHERE CODIGO = " + CLng(Codigo_AutoTextBox.Text).ToString, "Centro de Custos atribuido a todas as linhas.", "Erro ao atribuir Centro de Custos a todas as linhas!")

                ' The UPDATE goes straight to the database and leaves the bound grid stale.
                ' Reloading the lines makes the grid show the new cost centre.
                Carrega_Linhas(Codigo_AutoTextBox.Text)

            End If

        End If

    End Sub

#End Region

#Region "NIF Validation"

    ''' <summary>
    ''' Runs the NIF check only once per edit. Modified is cleared before FormVerificaNIF runs, so
    ''' leaving the box again without typing does not repeat the lookup.
    ''' </summary>
    Private Sub NIFTextBox_Validated(sender As Object, e As EventArgs) Handles NIFTextBox.Validated

        ' Not (Not A Or Not B) is the same as A And B. The check runs only when the form has
        ' finished loading and the save button is enabled, which is the editing state. While
        ' loading, or when saving is off, both are skipped.
        If Not (Not _isFormLoaded Or Not DOCUMENTO_CBBindingNavigatorSaveItem.Enabled) Then
            If NIFTextBox.Modified Then
                NIFTextBox.Modified = False
                FormVerificaNIF()
            End If
        End If

    End Sub

#End Region

#Region "Change Number of Edges"

    ''' <summary>
    ''' Runs before Validating for the width edge count. It records the save-line button's state and
    ''' the current value, then disables the button so the line cannot be saved while the value is
    ''' unchecked. Every exit of the Validating handler restores the button from _saveLineButton.
    ''' </summary>
    Private Sub NArestasLargNumericUpDown_Enter(sender As Object, e As EventArgs) Handles NArestasLargNumericUpDown.Enter

        _saveLineButton = ToolStripButton4.Enabled
        ToolStripButton4.Enabled = False

        _nArestasLargOriginal = NArestasLargNumericUpDown.Value

    End Sub

    ''' <summary>
    ''' Accepts a new width edge count only if none of the line's work entries is an edge ("Aresta")
    ''' job. For example, if the original was 2, the user types 3, and one work line has TipoTR
    ''' "Aresta", the value goes back to 2, e.Cancel keeps focus in the control, and the save button
    ''' is restored. An unchanged value always passes the edge test.
    ''' </summary>
    Private Sub NArestasLargNumericUpDown_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NArestasLargNumericUpDown.Validating

        ' A new order has no saved work lines to check against, so the value is accepted as
        ' entered.
        If NovoPedido Then

            ToolStripButton4.Enabled = _saveLineButton

            Return

        End If

        ' Loads the current line by the code in Codigo_AutoTextBox1. CLng throws if that box is
        ' empty or not numeric. Refresh must succeed before the work-line getters are used.
        Dim documentSubLine = New DocumentoLnTable(_modelContext, CLng(Codigo_AutoTextBox1.Text), Nothing)

        If Not documentSubLine.Refresh Then

            BrirobexComponents.MessageBox.Show("Ocorreram erros ao obter informações da linha!", Application.ProductName, MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

            NArestasLargNumericUpDown.Value = _nArestasLargOriginal

            e.Cancel = True

            ToolStripButton4.Enabled = _saveLineButton

            Return
        End If

        ' The work entries are kept in three separate collections. All three are fetched first so
        ' that a failure in any of them stops the check before any loop runs.
        Dim workLines As Dictionary(Of String, DocumentoWorkLnTable) = documentSubLine.GetWorkLines
        Dim workLines2 As Dictionary(Of String, DocumentoWorkLn2Table) = documentSubLine.GetWorkLines2
        Dim workLines3 As Dictionary(Of String, DocumentoWorkLn3Table) = documentSubLine.GetWorkLines3

        If IsNothing(workLines) Then

            BrirobexComponents.MessageBox.Show("Erro ao obter lista de trabalhos", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            NArestasLargNumericUpDown.Value = _nArestasLargOriginal

            e.Cancel = True

            ToolStripButton4.Enabled = _saveLineButton

            Return
        End If

        If IsNothing(workLines2) Then

            BrirobexComponents.MessageBox.Show("Erro ao obter lista de trabalhos #2", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            NArestasLargNumericUpDown.Value = _nArestasLargOriginal

            e.Cancel = True

            ToolStripButton4.Enabled = _saveLineButton

            Return
        End If

        If IsNothing(workLines3) Then

            BrirobexComponents.MessageBox.Show("Erro ao obter lista de trabalhos #3", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            NArestasLargNumericUpDown.Value = _nArestasLargOriginal

            e.Cancel = True

            ToolStripButton4.Enabled = _saveLineButton

            Return
        End If

        'Check WorkLines 1

        For Each workLine As DocumentoWorkLnTable In workLines.Values

            ' Each work entry must resolve to a work type. If one cannot be loaded, the whole
            ' change is refused and reverted, even if the count did not change.
            Dim newTransform As NewTransformCbTable = workLine.GetNewTransformCb

            If IsNothing(newTransform) Then

                BrirobexComponents.MessageBox.Show("Erro ao obter tipo de trabalho", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                NArestasLargNumericUpDown.Value = _nArestasLargOriginal

                e.Cancel = True

                ToolStripButton4.Enabled = _saveLineButton

                Return
            End If

            ' A work type with no TipoTR is not treated as an edge job and is skipped.
            If Not IsNothing(newTransform.TipoTR) Then

                If newTransform.TipoTR = "Aresta" Then

                    If NArestasLargNumericUpDown.Value <> _nArestasLargOriginal Then

                        BrirobexComponents.MessageBox.Show("Não pode alterar o número de arestas, pois já existem arestas adicionadas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        NArestasLargNumericUpDown.Value = _nArestasLargOriginal

                        e.Cancel = True

                        ToolStripButton4.Enabled = _saveLineButton

                        Return
                    End If
                End If
            End If

        Next

        'Check WorkLines 2

        For Each workLine As DocumentoWorkLn2Table In workLines2.Values

            Dim newTransform As NewTransformCbTable = workLine.GetNewTransformCb

            If IsNothing(newTransform) Then

                BrirobexComponents.MessageBox.Show("Erro ao obter tipo de trabalho", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                NArestasLargNumericUpDown.Value = _nArestasLargOriginal

                e.Cancel = True

                ToolStripButton4.Enabled = _saveLineButton

                Return
            End If

            If Not IsNothing(newTransform.TipoTR) Then

                If newTransform.TipoTR = "Aresta" Then

                    If NArestasLargNumericUpDown.Value <> _nArestasLargOriginal Then

                        BrirobexComponents.MessageBox.Show("Não pode alterar o número de arestas, pois já existem arestas adicionadas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        NArestasLargNumericUpDown.Value = _nArestasLargOriginal

                        e.Cancel = True

                        ToolStripButton4.Enabled = _saveLineButton

                        Return
                    End If
                End If
            End If

        Next

        'Check WorkLines 3

        For Each workLine As DocumentoWorkLn3Table In workLines3.Values

            Dim newTransform As NewTransformCbTable = workLine.GetNewTransformCb

            If IsNothing(newTransform) Then

                BrirobexComponents.MessageBox.Show("Erro ao obter tipo de trabalho", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                NArestasLargNumericUpDown.Value = _nArestasLargOriginal

                e.Cancel = True

                ToolStripButton4.Enabled = _saveLineButton

                Return
            End If

            If Not IsNothing(newTransform.TipoTR) Then

                If newTransform.TipoTR = "Aresta" Then

                    If NArestasLargNumericUpDown.Value <> _nArestasLargOriginal Then

                        BrirobexComponents.MessageBox.Show("Não pode alterar o número de arestas, pois já existem arestas adicionadas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        NArestasLargNumericUpDown.Value = _nArestasLargOriginal

                        e.Cancel = True

                        ToolStripButton4.Enabled = _saveLineButton

                        Return
                    End If
                End If
            End If

        Next

        ' Normal exit: every check passed, so the save button goes back to the state saved on
        ' Enter.
        ToolStripButton4.Enabled = _saveLineButton
    End Sub

    ''' <summary>
    ''' Height counterpart of the width Enter handler. It saves the button state and the original
    ''' height edge count into their own fields and disables the save-line button.
    ''' </summary>
    Private Sub NArestasAltNumericUpDown_Enter(sender As Object, e As EventArgs) Handles NArestasAltNumericUpDown.Enter

        _saveLineButton = ToolStripButton4.Enabled
        ToolStripButton4.Enabled = False

        _nArestasAltOriginal = NArestasAltNumericUpDown.Value

    End Sub

    ''' <summary>
    ''' Height counterpart of the width Validating handler, using the same load, fetch and "Aresta"
    ''' checks. On a refusal it restores the original height value and the save button state, but it
    ''' leaves e.Cancel unchanged.
    ''' </summary>
    Private Sub NArestasAltNumericUpDown_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles NArestasAltNumericUpDown.Validating

        If NovoPedido Then

            ToolStripButton4.Enabled = _saveLineButton

            Return

        End If

        ' The same line load as for width, keyed by Codigo_AutoTextBox1. A failed Refresh reverts
        ' the value.
        Dim documentSubLine = New DocumentoLnTable(_modelContext, CLng(Codigo_AutoTextBox1.Text), Nothing)

        If Not documentSubLine.Refresh Then

            BrirobexComponents.MessageBox.Show("Ocorreram erros ao obter informações da linha!", Application.ProductName, MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

            NArestasAltNumericUpDown.Value = _nArestasAltOriginal

            ToolStripButton4.Enabled = _saveLineButton

            Return
        End If

        ' All three work-line collections must load. A Nothing in any of them reverts the height
        ' value and re-enables saving as it was.
        Dim workLines As Dictionary(Of String, DocumentoWorkLnTable) = documentSubLine.GetWorkLines
        Dim workLines2 As Dictionary(Of String, DocumentoWorkLn2Table) = documentSubLine.GetWorkLines2
        Dim workLines3 As Dictionary(Of String, DocumentoWorkLn3Table) = documentSubLine.GetWorkLines3

        If IsNothing(workLines) Then

            BrirobexComponents.MessageBox.Show("Erro ao obter lista de trabalhos", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            NArestasAltNumericUpDown.Value = _nArestasAltOriginal

            ToolStripButton4.Enabled = _saveLineButton

            Return
        End If

        If IsNothing(workLines2) Then

            BrirobexComponents.MessageBox.Show("Erro ao obter lista de trabalhos #2", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            NArestasAltNumericUpDown.Value = _nArestasAltOriginal

            ToolStripButton4.Enabled = _saveLineButton

            Return
        End If

        If IsNothing(workLines3) Then

            BrirobexComponents.MessageBox.Show("Erro ao obter lista de trabalhos #3", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            NArestasAltNumericUpDown.Value = _nArestasAltOriginal

            ToolStripButton4.Enabled = _saveLineButton

            Return
        End If

        'Check WorkLines 1

        For Each workLine As DocumentoWorkLnTable In workLines.Values

            ' A work entry whose type cannot be loaded reverts the height value.
            Dim newTransform As NewTransformCbTable = workLine.GetNewTransformCb

            If IsNothing(newTransform) Then

                BrirobexComponents.MessageBox.Show("Erro ao obter tipo de trabalho", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                NArestasAltNumericUpDown.Value = _nArestasAltOriginal

                ToolStripButton4.Enabled = _saveLineButton

                Return
            End If

            If Not IsNothing(newTransform.TipoTR) Then

                ' An existing edge job blocks any change to the height count. Keeping the same
                ' value passes.
                If newTransform.TipoTR = "Aresta" Then

                    If NArestasAltNumericUpDown.Value <> _nArestasAltOriginal Then

                        BrirobexComponents.MessageBox.Show("Não pode alterar o número de arestas, pois já existem arestas adicionadas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        NArestasAltNumericUpDown.Value = _nArestasAltOriginal

                        ToolStripButton4.Enabled = _saveLineButton

                        Return
                    End If
                End If
            End If

        Next

        'Check WorkLines 2

        For Each workLine As DocumentoWorkLn2Table In workLines2.Values

            Dim newTransform As NewTransformCbTable = workLine.GetNewTransformCb

            If IsNothing(newTransform) Then

                BrirobexComponents.MessageBox.Show("Erro ao obter tipo de trabalho", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                NArestasAltNumericUpDown.Value = _nArestasAltOriginal

                ToolStripButton4.Enabled = _saveLineButton

                Return
            End If

            If Not IsNothing(newTransform.TipoTR) Then

                If newTransform.TipoTR = "Aresta" Then

                    If NArestasAltNumericUpDown.Value <> _nArestasAltOriginal Then

                        BrirobexComponents.MessageBox.Show("Não pode alterar o número de arestas, pois já existem arestas adicionadas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        NArestasAltNumericUpDown.Value = _nArestasAltOriginal

                        ToolStripButton4.Enabled = _saveLineButton

                        Return
                    End If
                End If
            End If

        Next

        'Check WorkLines 3

        For Each workLine As DocumentoWorkLn3Table In workLines3.Values

            Dim newTransform As NewTransformCbTable = workLine.GetNewTransformCb

            If IsNothing(newTransform) Then

                BrirobexComponents.MessageBox.Show("Erro ao obter tipo de trabalho", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                NArestasAltNumericUpDown.Value = _nArestasAltOriginal

                ToolStripButton4.Enabled = _saveLineButton

                Return
            End If

            If Not IsNothing(newTransform.TipoTR) Then

                If newTransform.TipoTR = "Aresta" Then

                    If NArestasAltNumericUpDown.Value <> _nArestasAltOriginal Then

                        BrirobexComponents.MessageBox.Show("Não pode alterar o número de arestas, pois já existem arestas adicionadas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

                        NArestasAltNumericUpDown.Value = _nArestasAltOriginal

                        ToolStripButton4.Enabled = _saveLineButton

                        Return
                    End If
                End If
            End If

        Next

        ' Normal exit after all three collections pass.
        ToolStripButton4.Enabled = _saveLineButton
    End Sub

#End Region

#Region "Alteração do Pais"

    ''' <summary>
    ''' Marks the NIF as edited only in the editing state, using the same condition as Validated.
    ''' Values set while loading or while read-only therefore never trigger a lookup.
    ''' </summary>
    Private Sub NIFTextBox_TextChanged(sender As Object, e As EventArgs) Handles NIFTextBox.TextChanged

        If Not (Not _isFormLoaded Or Not DOCUMENTO_CBBindingNavigatorSaveItem.Enabled) Then
            NIFTextBox.Modified = True
        End If

    End Sub

    ''' <summary>
    ''' A country change re-runs the NIF check at once instead of waiting for focus to leave. This
    ''' matters because the outside check applies only to Portugal.
    ''' </summary>
    Private Sub PaisComboBox_TextChanged(sender As Object, e As EventArgs) Handles PaisComboBox.TextChanged

        If Not (Not _isFormLoaded Or Not DOCUMENTO_CBBindingNavigatorSaveItem.Enabled) Then
            FormVerificaNIF()
        End If

    End Sub

#End Region

#Region "NIF Validation"

    ''' <summary>
    ''' Does nothing unless _isNifValidationOn is set, or when no country is selected. An empty NIF
    ''' resets the box colour and stops. Otherwise it first copies fields from a matching customer
    ''' or supplier, filling only fields that are blank. For Portugal it then calls VerificaNIF and
    ''' shows the result by colour: light green found, orange not found, red invalid, yellow for an
    ''' error.
    ''' </summary>
    Private Sub FormVerificaNIF()

        If _isNifValidationOn Then

            Dim Nome As String = ""
            Dim Morada As String = ""
            Dim Cod_Postal As String = ""
            Dim Cidade As String = ""
            Dim ExMessage As Exception = Nothing

            ' The country code sent to VerificaNIF is always "PT". Other countries return earlier,
            ' at the Portugal comparison.
            Dim country As String = "PT"
            Dim nif As String = NIFTextBox.Text.Trim

            Dim result As Integer

            If Not IsNothing(PaisComboBox.SelectedValue) Then

                If nif.Length = 0 Then
                    NIFTextBox.BackColor = System.Drawing.SystemColors.Window
                    Exit Sub
                End If

                ' The document type label decides whether the NIF is looked up among customers or
                ' suppliers. That choice also sets the table name and the name column read below.
                Dim isCliente As Boolean = IsClienteByTipoDoc(lblTipoDoc.Text)
                ' IIf evaluates both of its arguments, so both the customer and the supplier
                ' queries run on every call. Only the chosen DataSet is kept.
                Dim ds As DataSet = IIf(isCliente, GetClienteByNIF(nif), GetFornecedorByNIF(nif))
                Dim TabelaClienteFornecedor As String = IIf(isCliente, "CLIENTES", "FORNECEDORES")

                ' Both queries use TOP(1), so the count is 0 or 1, and the loop body runs at most
                ' once. When the lookup failed, the table exists but is empty, so this block is
                ' skipped.
                If ds.Tables(TabelaClienteFornecedor).Rows.Count = 1 Then
                    For Each myRow As System.Data.DataRow In ds.Tables(TabelaClienteFornecedor).Rows
                        If isCliente Then
                            If NomeTextBox.Text.Trim.Length = 0 Then
                                If Not IsDBNull(myRow.Item("Nome_Cliente")) Then
                                    NomeTextBox.Text = myRow.Item("Nome_Cliente").ToString
                                End If
                            End If
                        Else
                            If NomeTextBox.Text.Trim.Length = 0 Then
                                If Not IsDBNull(myRow.Item("Nome")) Then
                                    NomeTextBox.Text = myRow.Item("Nome").ToString
                                End If
                            End If
                        End If
                        If LocalidadeTextBox.Text.Trim.Length = 0 Then
                            If Not IsDBNull(myRow.Item("Localidade")) Then
                                LocalidadeTextBox.Text = myRow.Item("Localidade").ToString
                            End If
                        End If
                        ' Address data is copied only where the user left it blank. Postal code
                        ' and city count as one unit: both are written only when the record has
                        ' both. A record with a postal code but a NULL city changes neither box.
                        If MoradaTextBox.Text.Trim.Length = 0 Or Cod_PostalTextBox.Text.Trim.Length = 0 Or CidadeTextBox.Text.Trim.Length = 0 Then
                            If MoradaTextBox.Text.Trim.Length = 0 Then
                                If Not IsDBNull(myRow.Item("Pais")) Then
                                    ' Setting the country changes the combo's text, which can
                                    ' raise PaisComboBox_TextChanged and start FormVerificaNIF
                                    ' again while this call is still running.
                                    PaisComboBox.SelectedValue = myRow.Item("Pais").ToString
                                End If
                                If Not IsDBNull(myRow.Item("Morada")) Then
                                    MoradaTextBox.Text = myRow.Item("Morada").ToString
                                End If
                            End If
                            If Cod_PostalTextBox.Text.Trim.Length = 0 Or CidadeTextBox.Text.Trim.Length = 0 Then
                                If Not IsDBNull(myRow.Item("Cod_Postal")) And Not IsDBNull(myRow.Item("Cidade")) Then
                                    Cod_PostalTextBox.Text = myRow.Item("Cod_Postal").ToString
                                    CidadeTextBox.Text = myRow.Item("Cidade").ToString
                                End If
                            End If
                        End If
                    Next
                End If

                ' The comparison ignores case and trims the value. Any value other than "Portugal"
                ' ends the check here with a normal colour, so foreign NIFs only get the local
                ' pre-fill.
                If Not String.Compare(PaisComboBox.SelectedValue.ToString.Trim, "Portugal", True) = 0 Then
                    NIFTextBox.BackColor = System.Drawing.SystemColors.Window
                    Exit Sub
                End If

                ' The box is read-only and beige during the call, so the NIF cannot be edited
                ' while VerificaNIF runs. The reset to white or a result colour comes after.
                NIFTextBox.ReadOnly = True
                NIFTextBox.BackColor = System.Drawing.Color.Beige
                ' Name, address, postal code and city come back through the ByRef arguments.
                ' ExMessage carries the exception for the error branch.
                result = VerificaNIF(country, nif, Nome, Morada, Cod_Postal, Cidade, ExMessage)
                NIFTextBox.ReadOnly = False

                If result = ESTADO_NIF.NAO_ENCONTRADO Then
                    NIFTextBox.BackColor = System.Drawing.Color.Orange
                    BrirobexComponents.MessageBox.Show("NIF não encontrado na base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    If result = ESTADO_NIF.ENCONTRADO Then
                        NIFTextBox.BackColor = System.Drawing.Color.LightGreen
                        ' As in the database pre-fill, results from the service only fill blank
                        ' fields. Postal code and city are written together and only when both are
                        ' non-empty.
                        If NomeTextBox.Text.Trim.Length = 0 Then
                            NomeTextBox.Text = Nome
                        End If
                        If MoradaTextBox.Text.Trim.Length = 0 Or Cod_PostalTextBox.Text.Trim.Length = 0 Or CidadeTextBox.Text.Trim.Length = 0 Then
                            If MoradaTextBox.Text.Trim.Length = 0 Then
                                MoradaTextBox.Text = Morada
                            End If
                            If Cod_PostalTextBox.Text.Trim.Length = 0 Or CidadeTextBox.Text.Trim.Length = 0 Then
                                If Cod_Postal.Length > 0 And Cidade.Length > 0 Then
                                    Cod_PostalTextBox.Text = Cod_Postal
                                    CidadeTextBox.Text = Cidade
                                End If
                            End If
                        End If
                    Else
                        If result = ESTADO_NIF.INVALIDO Then
                            NIFTextBox.BackColor = System.Drawing.Color.Red
                            BrirobexComponents.MessageBox.Show("NIF Inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            ' Any result other than found, not found or invalid is treated as a
                            ' verification error. The message includes the exception text.
                            NIFTextBox.BackColor = System.Drawing.Color.Yellow
                            BrirobexComponents.MessageBox.Show("Erro ao Validar NIF!" & Chr(13) & Chr(10) & "O NIF não pode ser verificado." & Chr(13) & Chr(10) & ExMessage.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns a DataSet with the customer found by NIF in table CLIENTES, the name FormVerificaNIF
    ''' reads. A failed Open only shows a message, and Fill still runs. When Fill fails, the DataSet
    ''' comes back with an empty CLIENTES table.
    ''' </summary>
    Private Function GetClienteByNIF(ByVal nif As String) As DataSet
        Dim docCon As String = My.Settings.BrirobexConnectionString
        Dim docSql As String = "SELECT TOP(1) * FROM clientes WHERE nif = @nif"
        Dim docDA As SqlDataAdapter
        Dim docDS As DataSet

        Dim sqlConn = New SqlConnection(docCon)
        Try
            sqlConn.Open()
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao obter lista de clientes.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        docDA = New SqlDataAdapter(docSql, sqlConn)
        ' The NIF is passed as a parameter after trimming, so spaces around it do not stop a
        ' match.
        docDA.SelectCommand.Parameters.AddWithValue("@nif", nif.Trim)

        docDS = New DataSet
        Try
            docDA.Fill(docDS, "CLIENTES")
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao obter lista de clientes #2.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            If Not docDS.Tables.Contains("CLIENTES") Then docDS.Tables.Add("CLIENTES")
        Finally
            ' The connection is closed in Finally, so it is closed whether Fill succeeds or fails.
            sqlConn.Close()
        End Try

        Return docDS
    End Function

    ''' <summary>
    ''' Supplier counterpart of GetClienteByNIF. It queries fornecedores and names the result table
    ''' FORNECEDORES, which is the name FormVerificaNIF reads for suppliers. When Fill fails, it
    ''' adds an empty FORNECEDORES table so the caller's row count still works.
    ''' </summary>
    Private Function GetFornecedorByNIF(ByVal nif As String) As DataSet
        Dim docCon As String = My.Settings.BrirobexConnectionString
        Dim docSql As String = "SELECT TOP(1) * FROM fornecedores WHERE nif = @nif"
        Dim docDA As SqlDataAdapter
        Dim docDS As DataSet

        Dim sqlConn = New SqlConnection(docCon)
        Try
            sqlConn.Open()
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao obter lista de clientes.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        docDA = New SqlDataAdapter(docSql, sqlConn)
        docDA.SelectCommand.Parameters.AddWithValue("@nif", nif.Trim)

        docDS = New DataSet
        Try
            docDA.Fill(docDS, "FORNECEDORES")
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao obter lista de clientes #2.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            If Not docDS.Tables.Contains("FORNECEDORES") Then docDS.Tables.Add("FORNECEDORES")
        Finally
            sqlConn.Close()
        End Try

        Return docDS
    End Function

#End Region

    ''' <summary>
    ''' Returns the emitir value of the document header as an Int32. A NULL value gives 0 through
    ''' ISNULL. A missing row also gives 0, because ExecuteScalar returns Nothing and
    ''' Convert.ToInt32 maps Nothing to 0. On any error it shows the exception and returns -1, so
    ''' callers can tell a failure from 0.
    ''' </summary>
    Public Function Is_Documento_Emitido(ByVal id As Long) As Integer
        Dim docCon As String = My.Settings.BrirobexConnectionString
        Dim docSql As String
        Dim sqlConn = New SqlConnection(docCon)
        Dim sqlComm As New SqlCommand

        ' The id is a Long, so joining it into the SQL adds only digits, for example "... WHERE
        ' codigo_auto = 42".
        docSql = "SELECT ISNULL(emitir, 0) AS emitir FROM documento_cb WHERE codigo_auto = " & id
        Try
            sqlComm.CommandType = CommandType.Text
            sqlComm.CommandText = docSql
            sqlComm.Connection = sqlConn

            sqlConn.Open()

            Is_Documento_Emitido = Convert.ToInt32(sqlComm.ExecuteScalar)

        Catch ex As Exception
            BrirobexComponents.MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return -1
        Finally
            ' The command and connection are released in Finally. Cleanup therefore runs both
            ' after a normal result and after the -1 return.
            sqlComm.Dispose()
            sqlConn.Close()
            sqlConn.Dispose()
        End Try
    End Function

End Class
