' Handles actions on the document form for client external codes, down payments and recovering a
' deleted document. Each menu or button handler first checks the licence and stops if it has
' expired. It then either resets the invoice status in both header tables, or asks a
' DocumentosController to add the client's external codes and then refreshes the lines and totals
' and saves the header row. Checking the Emitir box on a type 1 or 11 document reloads the
' document model and, if the stored document is not yet issued, fills the down-payment alert and
' picker. Insere_Trabalho_Codigos_Externos turns one external-code line into a work on the current
' glass line, sharing form fields such as CodWork, QtTrab and NVidro with the form's insertion and
' pricing routines.
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Partial Functions"

    Private Sub RecuperarDocumentoApagadoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecuperarDocumentoApagadoToolStripMenuItem.Click
        ' A result of zero or more from the licence check means the licence has expired, so the
        ' action is refused before anything is read or written.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' If the stored option password for this action equals SimpleCrypt of the fixed marker,
        ' the security-code dialog is skipped. Otherwise the user must pass the OptionPWD dialog
        ' first. Both branches then log, ask for confirmation and run the same two updates.
        If GetOptionPWD("RecuperaDocApagado") = SimpleCrypt("NADA") Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Recuperar documento apagado : " & Me.CodigoTextBox2.Text)
            ' The user is reminded that recovery is only allowed before the document has been
            ' reported to the tax authority. Answering No leaves the sub before the refresh click
            ' at the end.
            If (BrirobexComponents.MessageBox.Show("Só pode efectuar esta operação se o documento ainda não tiver sido comunicado às Finanças!" & vbLf & vbCr & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                Exit Sub
            Else
                ' The invoice status is reset to 'N' in both DOCUMENTO_CB and DOCFINAL_CB by
                ' document code, with single quotes doubled so the code stays inside the SQL
                ' literal. The two statements go through different helper variants.
                Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_CB SET INVOICESTATUS = 'N' WHERE CODIGO = '" & CodigoTextBox2.Text.Replace("'", "''") & "'", "Documento recuperado com sucesso.", "Erro ao recuperar documento apagado!")
                Executa_Query_Sem_Retorno_Com_OK("UPDATE DOCFINAL_CB SET INVOICESTATUS = 'N' WHERE CODIGO = '" & CodigoTextBox2.Text.Replace("'", "''") & "'", "Documento recuperado com sucesso.", "Erro ao recuperar documento apagado!")
            End If
        Else
            ' The prompt is keyed by the same option name that the password check above uses.
            Dim dvpwd As New OptionPWD("RecuperaDocApagado", "Digite o código de segurança :")
            If dvpwd.ShowDialog = Windows.Forms.DialogResult.OK Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Recuperar documento apagado : " & Me.CodigoTextBox2.Text)
                If (BrirobexComponents.MessageBox.Show("Só pode efectuar esta operação se o documento ainda não tiver sido comunicado às Finanças!" & vbLf & vbCr & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                    Exit Sub
                Else
                    Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_CB SET INVOICESTATUS = 'N' WHERE CODIGO = '" & CodigoTextBox2.Text.Replace("'", "''") & "'", "Documento recuperado com sucesso.", "Erro ao recuperar documento apagado!")
                    Executa_Query_Sem_Retorno_Com_OK("UPDATE DOCFINAL_CB SET INVOICESTATUS = 'N' WHERE CODIGO = '" & CodigoTextBox2.Text.Replace("'", "''") & "'", "Documento recuperado com sucesso.", "Erro ao recuperar documento apagado!")
                End If
            End If
        End If

        ' This runs after the updates, and also when the security dialog is cancelled. It does not
        ' run when the licence has expired or the user answers No.
        ToolStripButton2.PerformClick()
    End Sub

    ''' <summary>
    ''' Adicionar codigo externo cliente
    ''' </summary>
    Private Sub btnCodExterno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCodExterno.Click
        'verificar licença do programa
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' Takes the auto key of the current header row through its string form. This assumes the
        ' binding source has a current row with a numeric Codigo_Auto.
        Dim cc As Long = CType(Me.DOCUMENTO_CBBindingSource.Current("Codigo_Auto").ToString(), Long)
        Dim controller As New DocumentosController(My.Settings.BrirobexConnectionString, Principal.lblUser.Text)

        ' The second argument is False here and True in the grouped handler; that is the only
        ' difference between the two calls. Everything below runs only when the controller reports
        ' success.
        If controller.AdicionarCodigoExternoCliente(cc, False, Nothing, True) Then
            Actualiza_Linhas()
            Calcula_Totais_Documento(Me.Codigo_AutoTextBox.Text, Me.Cod_ClienteTextBox.Text)
            ' After the lines and totals are rebuilt, the header row is flagged InEdit. EndEdit
            ' commits the pending edit into the DataTable so that Update can write it to the
            ' database.
            DirectCast(DOCUMENTO_CBBindingSource.Current, DataRowView)("InEdit") = True
            DOCUMENTO_CBBindingSource.EndEdit()
            DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as btnCodExterno_Click, but asks the controller for the grouped variant
    ''' of the external-code insertion.
    ''' </summary>
    Private Sub btnGroupedExternalCode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGroupedExternalCode.Click
        'verificar licença do programa
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        Dim cc As Long = CType(Me.DOCUMENTO_CBBindingSource.Current("Codigo_Auto").ToString, Long)
        Dim controller As New DocumentosController(My.Settings.BrirobexConnectionString, Principal.lblUser.Text)

        ' The True second argument selects the grouped insertion. On success the same refresh,
        ' total and save sequence follows.
        If controller.AdicionarCodigoExternoCliente(cc, True, Nothing, True) Then
            Actualiza_Linhas()
            Calcula_Totais_Documento(Me.Codigo_AutoTextBox.Text, Me.Cod_ClienteTextBox.Text)
            DirectCast(DOCUMENTO_CBBindingSource.Current, DataRowView)("InEdit") = True
            DOCUMENTO_CBBindingSource.EndEdit()
            DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)
        End If
    End Sub

    Private Sub EmitirCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmitirCheckBox.CheckedChanged
        ' This acts only after the form has loaded, with the box enabled and checked, on document
        ' type 1 or 11. The length test keeps an empty type box from reaching the Double
        ' conversion. For example, type "11" with the box checked passes, while type "2" does
        ' nothing.
        If _isFormLoaded = True And EmitirCheckBox.Enabled AndAlso Tipo_DocTextBox.Text.Trim.Length <> 0 AndAlso (CType(Tipo_DocTextBox.Text, Double) = 1 Or CType(Tipo_DocTextBox.Text, Double) = 11) AndAlso EmitirCheckBox.CheckState = CheckState.Checked Then
            Dim docKey As Long = CType(Me.DOCUMENTO_CBBindingSource.Current("Codigo_Auto").ToString, Long)
            ' The save button is disabled while the document is reloaded, and DoEvents repaints
            ' it. Its earlier state is restored at the end, so the handler never leaves it
            ' permanently enabled or disabled.
            Dim anterior As Boolean = Me.DOCUMENTO_CBBindingNavigatorSaveItem.Enabled
            Me.DOCUMENTO_CBBindingNavigatorSaveItem.Enabled = False
            Application.DoEvents()

            ' The document is reloaded from the model context by its auto key. If Refresh fails,
            ' the form shows a warning and closes, because later steps rely on the stored state.
            Dim doc As Brirobex.Model.DocumentoCbTable = New Brirobex.Model.DocumentoCbTable(_modelContext, docKey, Nothing)
            If Not doc.Refresh() Then
                BrirobexComponents.MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.Close()
                Return
            End If
            ' This tests the stored Emitir value, not the checkbox. So the down-payment controls
            ' are filled only while the saved document is not yet issued.
            If doc.Emitir = False Then
                Me.AvailableDownPaymentsAlert()
                Me.AvailableDownPayments()
            End If

            Me.DOCUMENTO_CBBindingNavigatorSaveItem.Enabled = anterior
        End If
    End Sub

    ''' <summary>
    ''' Shows the down-payment alert label and picture only for type 1 documents whose client has
    ''' more than one available down payment.
    ''' </summary>
    Private Sub AvailableDownPaymentsAlert()
        ' Both controls are hidden first, so they stay hidden when the type is not 1, the text is
        ' empty, or there are zero or one rows.
        Me.LblDownPaymentProcess.Visible = False
        Me.PicDownPaymentProcess.Visible = False

        Dim controller As New DocumentosController(My.Settings.BrirobexConnectionString, Principal.lblUser.Text)
        Dim dt As DataTable = Nothing
        If Tipo_DocTextBox.Text.Trim.Length <> 0 AndAlso CType(Tipo_DocTextBox.Text, Double) = 1 Then
            dt = controller.DownPaymentsAvailableAll(Me.Cod_ClienteTextBox.Text.Trim())
            If IsNothing(dt) Then
                ' A Nothing table means the controller failed. The failure is logged with the
                ' client code, reported, and the form is closed.
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Ocorreram erros ao obter adiantamentos disponíveis (Documento #" & Me.Cod_ClienteTextBox.Text.Trim() & ")")
                BrirobexComponents.MessageBox.Show("Ocorreram erros ao obter adiantamentos disponíveis!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            ElseIf dt.Rows.Count > 1 Then
                Me.LblDownPaymentProcess.Visible = True
                Me.PicDownPaymentProcess.Visible = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Fills the down-payment combo from the controller. Type 1 lists the down payments available
    ''' to this document and client. Type 11 lists the down payments already associated with this
    ''' document.
    ''' </summary>
    Private Sub AvailableDownPayments()
        ' The combo is unbound and hidden first, so no list from an earlier document stays
        ' visible.
        Me.CmbDownPaymentProcess.DataSource = Nothing
        Me.CmbDownPaymentProcess.Visible = False

        Dim controller As New DocumentosController(My.Settings.BrirobexConnectionString, Principal.lblUser.Text)
        Dim dt As DataTable = Nothing
        ' The type text is converted without a length check. Callers reach this with a non-empty
        ' type, as the Emitir handler guarantees.
        If CType(Me.Tipo_DocTextBox.Text, Double) = 1 Then
            dt = controller.DownPaymentsAvailable(CType(Me.Codigo_AutoTextBox.Text.Trim, Long), Me.Cod_ClienteTextBox.Text.Trim)
            If IsNothing(dt) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Ocorreram erros ao obter adiantamentos disponíveis (Documento #" & Me.Cod_ClienteTextBox.Text.Trim() & ")")
                BrirobexComponents.MessageBox.Show("Ocorreram erros ao obter adiantamentos disponíveis!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            ElseIf dt.Rows.Count > 1 Then
                With Me.CmbDownPaymentProcess
                    .DataSource = dt
                    .DisplayMember = "Summary"
                    .ValueMember = "ID"
                    .Visible = True
                End With
            End If

            If dt.Rows.Count > 1 Then
                Me.CmbDownPaymentProcess.Visible = True
            End If
        ElseIf CType(Me.Tipo_DocTextBox.Text, Double) = 11 Then
            ' For type 11 the lookup uses only the document's auto key, not the client.
            dt = controller.DownPaymentsAssociated(CType(Me.Codigo_AutoTextBox.Text.Trim, Long))
            If IsNothing(dt) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Ocorreram erros ao obter adiantamentos disponíveis (Documento #" & Me.Cod_ClienteTextBox.Text.Trim() & ")")
                BrirobexComponents.MessageBox.Show("Ocorreram erros ao obter adiantamento associado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            ElseIf dt.Rows.Count = 1 Then
                With Me.CmbDownPaymentProcess
                    .DataSource = dt
                    .DisplayMember = "Summary"
                    .ValueMember = "ID"
                    .Visible = True
                End With
            End If

            Me.CmbDownPaymentProcess.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Applies one client external-code line, identified by CodAutoWorksExternos, to the current
    ''' glass line as a work. The optional ids are passed on to the Inserir_Trabalho routines.
    ''' </summary>
    Private Sub Insere_Trabalho_Codigos_Externos(ByVal CodAutoWorksExternos As Integer, Optional ByVal documentoCbId As Long = 0L, Optional ByVal documentoLnId As Long = 0L)
        Dim CodWorksExternos As String = String.Empty
        Dim TpWorksExternos As String = String.Empty
        Dim q As Integer = 0
        Dim perc As Double = 0

        ' The work description is looked up in NEW_TRANSFORM_CB by the external line's COD_WORK,
        ' within the price table of the current client.
        CodWorksExternos = Executa_Query_Retorna_Scalar_String("SELECT DESCRICAO FROM NEW_TRANSFORM_CB WHERE CODIGO = " & _
                                                          "(SELECT COD_WORK FROM CODIGOS_EXTERNOS_CLIENTE_LN " & _
                                                          "WHERE COD_AUTO = " & CodAutoWorksExternos & ") " & _
                                                     "AND ID_TB_PRECOS = " & _
                                                         "(SELECT TB_PRECOS FROM CLIENTES " & _
                                                         "WHERE CODIGO_MANUAL = '" & Me.Cod_ClienteTextBox.Text.Replace("'", "''") & "')", "", "Erro ao verificar descrição da transformação a inserir!", "")
        ValorTrb = "NADA"
        ' The category is looked up by that description in the same client price table. The later
        ' Select cases branch on this text.
        TpWorksExternos = Executa_Query_Retorna_Scalar_String("SELECT TIPOTR FROM NEW_TRANSFORM_CB " & _
                                                              "WHERE DESCRICAO = '" & CodWorksExternos.Replace("'", "''") & "' AND ID_TB_PRECOS = " & _
                                                              "(SELECT TB_PRECOS FROM CLIENTES " & _
                                                              "WHERE CODIGO_MANUAL = '" & Me.Cod_ClienteTextBox.Text.Replace("'", "''") & "')", "", "Erro ao verificar categoria do trabalho!", "")
        ' CodWork is a form-level field, so the code read here is also visible to
        ' Verifica_Trabalhos and the pricing routines called later.
        CodWork = Executa_Query_Retorna_Scalar_String("SELECT COD_WORK FROM CODIGOS_EXTERNOS_CLIENTE_LN " & _
                                                          "WHERE COD_AUTO = " & CodAutoWorksExternos, "", _
                                                          "Erro ao verificar código da transformação a inserir!", "")
        ' A profile work (PRFD) cannot be applied when the product type is VS. The message is
        ' chosen by the configured language.
        If CodWork = "PRFD" And Me.TpProdTextBox.Text = "VS" Then
            ' If the language matches none of these cases, msg keeps whatever value the form field
            ' already held.
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Não pode aplicar perfil a um vidro simples!"
                Case "fr-FR"
                    msg = "Não pode aplicar perfil a um vidro simples!"
                Case "en-EN"
                    msg = "You cannot add decorative profile to a flat glass!"
                Case "pt-PT"
                    msg = "Não pode aplicar perfil a um vidro simples!"
                Case "es-ES"
                    msg = "No se puede aplicar barrotillo a un vidrio simple!"
            End Select
            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            ' _AddWorkValidation can veto the work based on its category. Nothing is logged or
            ' inserted in that case.
            If Not _AddWorkValidation(TpWorksExternos) Then
                Exit Sub
            End If
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & _
                        " - " & "Inserir Trabalho " & CodWorksExternos & " : " & Me.CodigoTextBox2.Text)
            Select Case CodWork
                Case "PRFD"
                    ' The profile table is reloaded before the drawing dialog opens. The dialog
                    ' receives the line's width, height, pane, client, document and quantity.
                    Me.PERFIL_VD_DOCUMENTOTableAdapter.Fill(Me.BrirobexDataSet.PERFIL_VD_DOCUMENTO)
                    Dim f As New Draw_Perfil(CType(Me.LarguraTextBox.Text, Integer), CType(Me.AlturaTextBox.Text, Integer), 0, 0, NVidro, Me.Cod_ClienteTextBox.Text, Me.Tipo_DocTextBox.Text, Me.CodigoTextBox2.Text, Me.Codigo_AutoTextBox3.Text, Me.QuantidadeTextBox.Text, Me.Cod_PerfilTextbox.Text, 1, Me.EmitirCheckBox.Checked, False)
                    ' On OK, the profile counts, profile code and orientation flags are copied
                    ' back to the form, then the price is recalculated and the line saved. On
                    ' Cancel nothing further happens, because this branch has no other step.
                    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Me.NPerfilAlt.Text = f.NPerfilAlt.Value.ToString
                        Me.NPerfilLarg.Text = f.NPerfilLarg.Value.ToString
                        Me.Cod_PerfilTextbox.Text = f.Cod_PerfilComboBox.SelectedValue.ToString
                        Me.chkInclinado.Checked = f.chkInclinado.Checked
                        Me.chkRecto.Checked = f.chkRecto.Checked
                        CalcularPreco()

                        GravaLinha()
                        Exit Sub
                    End If
                Case Else
                    Select Case TpWorksExternos
                        ' These are the count-based categories, listed under several language
                        ' labels. Their work quantity QtTrab comes from the external line's QUANT.
                        ' A failed read exits without inserting anything.
                        Case "Furos", "Holes", "Agujeros", "Outros", "Others", "Entalhes e Enconches", "Carvings and Fittings", "Cantos", "Corners", "Molde", "Shape", "Forma", "Guichet"
                            Try
                                q = Executa_Query_Retorna_Scalar_Integer("SELECT QUANT FROM CODIGOS_EXTERNOS_CLIENTE_LN " & _
                                                                         "WHERE COD_AUTO = " & CodAutoWorksExternos, " ", "Erro ao verificar quantidade a inserir!", 0)
                                QtTrab = q
                            Catch ex As Exception
                                Exit Sub
                            End Try
                        ' For edge work, the number of edges along the height and the width is
                        ' copied into the form's counters. The quantity used for pricing, q, is
                        ' the line quantity, while QtTrab still comes from QUANT.
                        Case "Aresta"
                            Me.NArestasAltNumericUpDown.Value = Executa_Query_Retorna_Scalar_Integer("SELECT NALT FROM CODIGOS_EXTERNOS_CLIENTE_LN " & _
                                                                         "WHERE COD_AUTO = " & CodAutoWorksExternos, " ", "Erro ao verificar nº de arestas em altura!", 0)
                            Me.NArestasLargNumericUpDown.Value = Executa_Query_Retorna_Scalar_Integer("SELECT NLARG FROM CODIGOS_EXTERNOS_CLIENTE_LN " & _
                                                                         "WHERE COD_AUTO = " & CodAutoWorksExternos, " ", "Erro ao verificar nº de arestas em largura!", 0)
                            Try
                                q = CType(QuantidadeTextBox.Text, Integer)
                                QtTrab = Executa_Query_Retorna_Scalar_Integer("SELECT QUANT FROM CODIGOS_EXTERNOS_CLIENTE_LN " & _
                                                                         "WHERE COD_AUTO = " & CodAutoWorksExternos, " ", "Erro ao verificar quantidade a inserir!", 0)
                            Catch ex As Exception
                                Exit Sub
                            End Try
                        ' For any other category, q is the line quantity and QtTrab keeps the
                        ' value it already had.
                        Case Else
                            q = CType(QuantidadeTextBox.Text, Integer)
                    End Select
                    ' NVIDRO picks the pane, 1 to 3, that receives the work. It decides both which
                    ' glass selector is priced and which Inserir_Trabalho variant runs.
                    NVidro = Executa_Query_Retorna_Scalar_Integer("SELECT NVIDRO FROM CODIGOS_EXTERNOS_CLIENTE_LN " & _
                                                                         "WHERE COD_AUTO = " & CodAutoWorksExternos, " ", "Erro ao verificar vidro a inserir a transformação!", 0)

                    Dim msg As String = String.Empty
                    ' A non-empty manual price on the external code header makes the percentage
                    ' zero, so Verifica_Trabalhos is skipped. A Nothing result is turned into an
                    ' empty string so that Length can be read.
                    msg = Executa_Query_Retorna_Scalar_String_No_ErrorMsg("SELECT PRECO_MANUAL FROM CODIGOS_EXTERNOS_CLIENTE_CB " & _
                                                          "WHERE COD_AUTO = " & _
                                                              "(SELECT codigo_cb FROM CODIGOS_EXTERNOS_CLIENTE_LN " & _
                                                               "WHERE cod_auto = " & CodAutoWorksExternos & ")", "", "Erro ao verificar preço manual do código externo!", "")
                    If IsNothing(msg) Then
                        msg = ""
                    End If

                    Me._AddArestaTemplateValues(TpWorksExternos)

                    ' Each case prices the work against that pane's selected glass. Any other
                    ' NVidro value inserts nothing, although the description is still extended
                    ' below.
                    Select Case Me.NVidro
                        Case 1
                            If msg.Length > 0 Then
                                perc = CType("0", Double)
                            Else
                                perc = CType(Verifica_Trabalhos(CodWork, q, Me.CodigoTextBox2.Text, Me.Vd1.SelectedValue, Me.Codigo_AutoTextBox1.Text), Double)
                            End If

                            Inserir_Trabalho(QtTrab, perc, Preco_trabalho, documentoCbId, documentoLnId, False)
                        Case 2
                            If msg.Length > 0 Then
                                perc = CType("0", Double)
                            Else
                                perc = CType(Verifica_Trabalhos(CodWork, q, Me.CodigoTextBox2.Text, Me.Vd2.SelectedValue, Me.Codigo_AutoTextBox1.Text), Double)
                            End If
                            Inserir_Trabalho_V2(QtTrab, perc, Preco_trabalho, documentoCbId, documentoLnId, False)
                        Case 3
                            If msg.Length > 0 Then
                                perc = CType("0", Double)
                            Else
                                perc = CType(Verifica_Trabalhos(CodWork, q, Me.CodigoTextBox2.Text, Me.Vd3.SelectedValue, Me.Codigo_AutoTextBox1.Text), Double)
                            End If
                            Inserir_Trabalho_V3(QtTrab, perc, Preco_trabalho, documentoCbId, documentoLnId, False)
                    End Select
                    ' The work description is appended with a plus sign. For example, an existing
                    ' "Vidro" becomes "Vidro+Furos".
                    Me.DescricaoTextBox1.Text &= "+" & CodWorksExternos.ToString
                    ' PerformClick on a ToolStripItem only raises Click while the item is enabled.
                    ' The button is therefore enabled just for this programmatic click, after
                    ' copying the base price into the per-m² price, and then disabled again.
                    Me.ToolStripButton4.Enabled = True
                    Me.Preco_M2TextBox.Text = Me.PrecoBaseTextBox.Text
                    Me.ToolStripButton4.PerformClick()
                    Application.DoEvents()
                    Me.ToolStripButton4.Enabled = False
            End Select
        End If
    End Sub

#End Region

End Class
