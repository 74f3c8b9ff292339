' Opens a document header from the grid for editing, cancels that edit, and provides two small
' database helpers. A double-click reloads the header by its auto code and reads the edit-lock
' string from InEditCheck, so a document held by another user or workstation is refused. If the
' lock allows it, the handler loads the lines and either locks or unlocks the controls, depending
' on whether the document is already issued. The cancel handler undoes this: it clears remembered
' line values, discards pending binding edits, reloads lines, restores the toolbar, re-enables the
' close button and calls InEditUnlock. Form-level state such as m_blnCloseEnabled, NewReg and
' EditDoc is set by one handler and reset by the other.
Imports BrirobexComponents
Imports System.Net.Mail
Imports Brirobex.Model
Imports Brirobex.My.Resources
Imports DevComponents.AdvTree
Imports Brirobex.Tax.ModelTax

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles both CellDoubleClick and CellContentDoubleClick, so the same routine serves a
    ''' double-click anywhere on a row.
    ''' </summary>
    Private Sub DOCUMENTO_CBDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DOCUMENTO_CBDataGridView.CellDoubleClick, DOCUMENTO_CBDataGridView.CellContentDoubleClick
        Me.TabPage1.AutoScrollPosition = New Point(0, 0)

        ' If the lookup combos fail to load, the form closes instead of showing a document with
        ' empty lookups.
        If LoadInitialCombos() = False Then
            Close()
            Exit Sub
        End If

        ' Re-reads the header row by Codigo_Auto so the lock test and later reads use current
        ' data; CLng needs the text box to hold a number.
        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, CLng(Codigo_AutoTextBox.Text))

        Dim sb As String
        ' InEditCheck's result drives everything below. Nothing skips the rest of the handler,
        ' "_legacy" switches to the INEDIT column test, and an empty string passes straight
        ' through. Any other value is expected in the form "user@device".
        sb = InEditCheck(True)
        If IsNothing(sb) = False Then
            If sb = "_legacy" Then
                ' Older lock scheme: ISNULL turns a missing flag into 0, so only an explicit
                ' INEDIT of 1 blocks opening. Doubling single quotes keeps the code inside the SQL
                ' literal.
                If Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Boolean_No_ErrorMsg("SELECT ISNULL(INEDIT,0) AS INEDIT FROM DOCUMENTO_CB WHERE CODIGO_AUTO = '" & Codigo_AutoTextBox.Text.Replace("'", "''") & "'", "", "", False) = True Then
                    BrirobexComponents.MessageBox.Show("Documento aberto por outro utilizador!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
            Else
                Dim Arr As String() = Nothing

                If sb.Trim.Length > 0 Then

                    ' For example, "ana@PC01" gives Arr(0) "ana" and Arr(1) "PC01"; a string
                    ' without "@" gives a single element and is rejected just below.
                    Arr = sb.Split(New Char() {"@"c})

                    If Arr.Count < 2 Then
                        BrirobexComponents.MessageBox.Show("Erro ao obter informações de estado de edição de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub

                    Else
                        If sb = "_legacy" Then
                            BrirobexComponents.MessageBox.Show("Documento aberto por outro utilizador (versão antiga)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub

                        ElseIf (Arr(0) <> Principal.lblUser.Text) Then
                            BrirobexComponents.MessageBox.Show("Documento aberto por outro utilizador (" & Arr(0) & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub

                        ElseIf Arr(0) = Principal.lblUser.Text And Arr(1) <> Principal.LblDeviceID.Text Then
                            BrirobexComponents.MessageBox.Show("Documento aberto noutro posto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        End If
                    End If

                End If

            End If

            ' The document type decides whether Cod_ClienteTextBox is checked against customer or
            ' supplier contacts; types in neither list leave TextBox1 unchanged.
            Select Case Tipo_DocTextBox.Text

                Case "1", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "15", "19", "33", "34", "45"
                    Me.TextBox1.Text = Verifica_Contacto_Cliente(Cod_ClienteTextBox.Text, Me.TextBox2.Text)

                Case "14", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                    Me.TextBox1.Text = Verifica_Contacto_Fornecedor(Cod_ClienteTextBox.Text, Me.TextBox2.Text)
            End Select

            ' Clearing the tree first stops nodes from the previously opened document from staying
            ' next to the newly loaded lines.
            AdvTree1.Nodes.Clear()

            Carrega_Linhas(Codigo_AutoTextBox.Text)
            btnGuiasATCode.Enabled = False

            ' An issued document becomes read-only: editing buttons are disabled and the
            ' down-payment combo is emptied, then hidden.
            If isDocumentIssued(CLng(Codigo_AutoTextBox.Text)) Then

                'Documento emitido!
                CmbDownPaymentProcess.Enabled = False
                Button2.Enabled = False
                Me.TextBox2.ReadOnly = True
                Me.btnVZeroLinhas.Enabled = False
                Me.btnAdicionaDesconto.Enabled = False
                Me.btnCalculaLinhas.Enabled = False
                Me.btnIsencaoIva.Enabled = False
                Me.cboCondPagamento.Enabled = False
                Me.Percent_RetencaoTextbox.ReadOnly = True
                Me.btnOutroDestino.Enabled = False
                Me.cboZona.Enabled = False
                Me.ToolStripButton11.Enabled = False
                Me.LblDownPaymentProcess.Visible = False
                Me.PicDownPaymentProcess.Visible = False
                Me.CmbDownPaymentProcess.DataSource = Nothing
                Me.CmbDownPaymentProcess.Visible = False
                ' The combo is shown again only to display the linked down-payment process code as
                ' text, and only when Refresh succeeds and a code exists.
                Dim oDoc As New DocumentoCbTable(_modelContext, CLng(Codigo_AutoTextBox.Text), Nothing)
                If oDoc.Refresh Then
                    If IsNothing(oDoc.DownPaymentHeaderCode) = False Then
                        'Carrega processo de adiantamento do documento
                        Me.CmbDownPaymentProcess.Text = "Processo de Adiantamento: " & oDoc.DownPaymentHeaderCode
                        Me.CmbDownPaymentProcess.Visible = True
                    End If
                End If
            Else
                CmbDownPaymentProcess.Enabled = True
                Button2.Enabled = True

                Me.TextBox2.ReadOnly = False
                Me.btnVZeroLinhas.Enabled = True
                Me.btnAdicionaDesconto.Enabled = True
                Me.btnCalculaLinhas.Enabled = True
                Me.btnIsencaoIva.Enabled = True
                Me.cboCondPagamento.Enabled = True
                Me.btnOutroDestino.Enabled = True
                Me.cboZona.Enabled = True
                Me.ToolStripButton11.Enabled = True
                ' Withholding is editable for every type when the company has FAZ_RETENCAO set;
                ' otherwise only types 14, 16, 17, 18, 20 and 22 allow it.
                If Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Boolean("SELECT FAZ_RETENCAO FROM EMPRESA", "", "Erro ao verificar se empresa pode fazer retenção na fonte!", False) = True Then
                    Me.Percent_RetencaoTextbox.ReadOnly = False
                Else
                    Select Case lblTipoDoc.Text
                        Case "14", "16", "17", "18", "20", "22"
                            'Hab Retenção na  fonte
                            Me.Percent_RetencaoTextbox.ReadOnly = False
                        Case Else
                            'Desabilitar retenção na  fonte
                            Me.Percent_RetencaoTextbox.ReadOnly = True
                    End Select
                End If

                ' For unissued documents the available down payments are announced, and the combo
                ' starts empty and hidden.
                AvailableDownPaymentsAlert()
                CmbDownPaymentProcess.DataSource = Nothing
                CmbDownPaymentProcess.Visible = False
                Select Case lblTipoDoc.Text
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "12", "13", "19", "21", "33", "34", "45"
                        ' Counts this customer's documents of types 1, 10, 13 or 45 that are
                        ' unpaid (Liquidado = 0), emitted, not in status 'A' and past their due
                        ' date by the server clock. Any count above 0 shows the warning.
                        If Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE Cod_Cliente = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "' AND Liquidado = 0 and tipo_doc in ('1','10','13','45') and EMITIR = 1 AND InvoiceStatus <> 'A' AND DataVencimento <  (select getdate())", "", "Erro ao verificar recibos em atraso!", 0) > 0 Then
                            'Mostra aviso
                            Dim message As String = String.Empty
                            ' A language outside this list leaves the message empty, yet the toast
                            ' is still shown; it-IT and fr-FR reuse the Portuguese text.
                            Select Case My.Settings.idioma
                                Case "it-IT"

                                    message = "Atenção, este cliente tem recibos em atraso!"

                                Case "fr-FR"

                                    message = "Atenção, este cliente tem recibos em atraso!"

                                Case "en-EN"

                                    message = "Warning, this customer has overdue bills!"

                                Case "pt-PT"

                                    message = "Atenção, este cliente tem recibos em atraso!"

                                Case "es-ES"

                                    message = "Atención, este cliente tiene recibos pendientes!"

                            End Select

                            Dim toast As New ToastForm(5000, message)
                            toast.Height = 150
                            toast.Show()
                        End If
                End Select
            End If

            ToolStripButton4.Enabled = False
            ToolStripDropDownButton1.Enabled = False
            ToolStripButton10.Enabled = False
            ' Setting True and then negating gives False, so the close button is disabled while a
            ' document is open; the cancel handler does the reverse.
            m_blnCloseEnabled = True
            m_blnCloseEnabled = Not m_blnCloseEnabled
            EnableCloseButton(Me.Handle.ToInt32(), m_blnCloseEnabled)
            SelectCmbSerialValue()
            SelectCmbAddressTo()
            TabAddressTo.SelectedTab = TapAddressToInvoiceAddress
            ' Writes user, date, time, form title and document code to the log.
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Abrir Documento " & CodigoTextBox2.Text)
        End If

    End Sub

    ''' <summary>
    ''' Cancel handler: leaves edit mode without saving and returns the form to browsing state.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton3.Click

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Cancelar (X Grande) - Documento " & CodigoTextBox2.Text)

        btnGuiasATCode.Enabled = True


        ' Clears the remembered line values so nothing from the cancelled edit carries into the
        ' next line entry.
        LastPManual = False
        LastNotas = ""
        PrimeiroWork = True

        Me.LblDownPaymentProcess.Visible = False
        Me.PicDownPaymentProcess.Visible = False

        LastCtrCustos = " "
        LastAltura = ""
        LastLargura = ""

        LastVd1 = ""
        LastCx1 = ""
        LastVd2 = ""
        LastCx2 = ""
        LastVd3 = ""

        LastRef = ""

        LastNotas = ""
        LastPM2 = "0"
        LastWork = ""
        LastWorkPreco = 0
        Me.PrecoManualCheckBox.Enabled = False

        ' Resets indices 0 through 100, i.e. 101 entries, so LWorks must have at least that many
        ' elements or this loop throws.
        For i As Integer = 0 To 100
            LWorks(i).CodWrk = " "
            LWorks(i).PrecoWrk = 0
        Next

        Me.TabControl1.SelectedIndex = 0
        EtiquetasToolStripMenuItem.Enabled = False

        NewReg = False
        EditDoc = False

        ' Discards uncommitted changes on the current header row before the lines are reloaded.
        Me.DOCUMENTO_CBBindingSource.CancelEdit()

        Me.DataEmissaoDateTimePicker.Enabled = False
        Dim strCodAuto As String = Codigo_AutoTextBox.Text
        ' A blank code, as when a new unsaved record is cancelled, becomes "0" so CLng does not
        ' throw; lines are then loaded for code 0.
        If strCodAuto = "" Then
            strCodAuto = "0"
        End If
        DOCUMENTO_LNTableAdapter.FillLinhasDoc(BrirobexDataSet.DOCUMENTO_LN, CLng(strCodAuto))

        Painel_DocCB.Visible = True

        DOCUMENTO_CBBindingNavigatorSaveItem.Enabled = False
        ToolStripButton3.Enabled = False
        ToolStripButton2.Enabled = True
        ToolStripButton1.Enabled = False
        ToolStripButton10.Enabled = True
        BindingNavigatorAddNewItem.Enabled = True
        btnDeleteFactura.Enabled = True
        ToolStripDropDownButton1.Enabled = True
        ToolStripDropDownButton2.Enabled = True
        BtnSendEmail.Enabled = True


        ' False negated gives True, so the close button is enabled again.
        m_blnCloseEnabled = False
        m_blnCloseEnabled = Not m_blnCloseEnabled
        EnableCloseButton(Me.Handle.ToInt32(), m_blnCloseEnabled)

        ' Called after the UI is restored, as the counterpart of the InEditCheck call made when
        ' the document was opened.
        InEditUnlock()

        Me.NIFTextBox.BackColor = System.Drawing.SystemColors.Window

        ' The DXF window is closed only when that feature is configured; setting the field to
        ' Nothing makes the next use create a new one.
        If _configuracoesHasDxf Then
            If _formDxf IsNot Nothing Then
                _formDxf.Close()
                _formDxf.Dispose()
                _formDxf = Nothing

                BtnDxf.BackColor = Control.DefaultBackColor
            End If
        End If

        TxtContactsCliente.Visible = False
        ' With no header rows left, ToolStripButton2's click logic runs programmatically.
        If Me.DOCUMENTO_CBDataGridView.Rows.Count = 0 Then
            Me.ToolStripButton2.PerformClick()
        End If

        AvailableDownPaymentsAlert()
        CmbDownPaymentProcess.DataSource = Nothing
        CmbDownPaymentProcess.Visible = False

    End Sub

    ''' <summary>
    ''' Deletes work lines whose CODLINHADOCUMENTO is '0' from the three DOCUMENTO_WORK_LN tables,
    ''' reusing one open connection. Exceptions are swallowed, and the return value is always 0,
    ''' typed as Object.
    ''' </summary>
    Private Function Delete_Linhas_Cod_Zero()
        Dim Cn As SqlClient.SqlConnection = Nothing
        Dim StrCn As String = My.Settings.BrirobexConnectionString

        Try


            Cn = New SqlClient.SqlConnection(StrCn)
            Dim sqlCm As New SqlClient.SqlCommand
            sqlCm.CommandType = CommandType.Text
            sqlCm.CommandText = "DELETE FROM DOCUMENTO_WORK_LN WHERE CODLINHADOCUMENTO = '0'"
            sqlCm.Connection = Cn
            Cn.Open()
            sqlCm.ExecuteNonQuery()
            sqlCm.CommandType = CommandType.Text
            sqlCm.CommandText = "DELETE FROM DOCUMENTO_WORK_LN_2 WHERE CODLINHADOCUMENTO = '0'"
            sqlCm.Connection = Cn
            sqlCm.ExecuteNonQuery()
            sqlCm.CommandType = CommandType.Text
            sqlCm.CommandText = "DELETE FROM DOCUMENTO_WORK_LN_3 WHERE CODLINHADOCUMENTO = '0'"
            sqlCm.Connection = Cn
            sqlCm.ExecuteNonQuery()
        Catch ex As Exception

        Finally
            Cn.Close()
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Looks up a zone description with a parameterized query; exceptions are swallowed and leave
    ''' the empty string as the result.
    ''' </summary>
    Private Function GetNomeZonaCliente(ByVal CodZona As String)
        Dim Cn As SqlClient.SqlConnection = Nothing
        Dim strNomeZona As String = String.Empty
        Dim StrCn As String = My.Settings.BrirobexConnectionString
        Dim sqlCm As SqlClient.SqlCommand
        Try
            Cn = New SqlClient.SqlConnection(StrCn)
            sqlCm = New SqlClient.SqlCommand
            sqlCm.CommandType = CommandType.Text
            sqlCm.CommandText = "SELECT DESCRICAO FROM ZONAS WHERE CODIGO = @CodZona"
            sqlCm.Parameters.AddWithValue("@CodZona", CodZona)
            sqlCm.Connection = Cn
            Cn.Open()
            ' Only the listed customer-side document types run the query; any other type gets an
            ' empty string even though the connection was opened.
            Select Case lblTipoDoc.Text
                Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "28", "33", "34", "45"
                    ' If no zone row matches, ExecuteScalar returns Nothing, and that is what the
                    ' function returns.
                    strNomeZona = sqlCm.ExecuteScalar()
            End Select

        Catch ex As Exception

        Finally
            Cn.Close()
        End Try
        Return strNomeZona
    End Function

End Class
