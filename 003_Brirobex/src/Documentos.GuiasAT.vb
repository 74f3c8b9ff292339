' Handlers on the Documentos form that act on the document whose code is in CodigoTextBox2. They
' change its vehicle and load data, seller, notes or shipping data, reopen it for sending to the
' AT, copy it, apply one VAT exemption to all its lines, and start the AT guide communication.
' Most handlers first stop when Val(Verifica_Validade_Licensa()) is zero or more. Several then
' gate the action on an option password: they go ahead directly when GetOptionPWD for that action
' equals SimpleCrypt("NADA"), and otherwise only when the OptionPWD dialog returns OK. Permitted
' actions write an Escreve_Log line before their dialog or SQL runs.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Data.OleDb
Imports MessageBox = BrirobexComponents.MessageBox


Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both branches do the same work and differ only in the password route. Altera_Veiculo gets
    ''' the code plus the current vehicle, load date, load time, load place and unload place. Only
    ''' an OK result runs ToolStripButton2's Click handler and then shows the confirmation.
    ''' </summary>
    Private Sub AlterarMatriculaDataDeCargaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlterarMatriculaDataDeCargaToolStripMenuItem.Click
        ' Any value of zero or more stops the action before logging or prompting.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' A match skips the OptionPWD prompt entirely, so the existing comment describes only the
        ' Else branch.
        If GetOptionPWD("AlteraMatricula") = SimpleCrypt("NADA") Then ' Pede palavra Chave
            ' The log line has the form user : short date - long time @ form title - menu text -
            ' document code.
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & AlterarMatriculaDataDeCargaToolStripMenuItem.Text & " - " & CodigoTextBox2.Text)
            Dim matricula As New Altera_Veiculo(CodigoTextBox2.Text, ViaturaTextBox.Text, Data_CargaDateTimePicker.Text, Hora_CargaMaskedTextBox.Text, Local_CargaTextBox.Text, Local_DescargaTextBox.Text)

            If matricula.ShowDialog() = DialogResult.OK Then
                ToolStripButton2.PerformClick()

                ' Only es-ES has its own text; the other four cases share the Portuguese one. An
                ' idioma outside these five leaves msg with whatever it held before.
                Select Case My.Settings.idioma
                    Case "it-IT" : msg = "Dados da viatura modificados com sucesso!"
                    Case "fr-FR" : msg = "Dados da viatura modificados com sucesso!"
                    Case "en-EN" : msg = "Dados da viatura modificados com sucesso!"
                    Case "pt-PT" : msg = "Dados da viatura modificados com sucesso!"
                    Case "es-ES" : msg = "Datos del vehículo modificados con éxito!"
                End Select
                MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Exit Sub
            End If
        Else
            ' If OptionPWD is cancelled, nothing is logged and no dialog opens.
            Dim frm As New OptionPWD("AlteraMatricula", "Digite o código de segurança :")
            If frm.ShowDialog = DialogResult.OK Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & AlterarMatriculaDataDeCargaToolStripMenuItem.Text & " - " & CodigoTextBox2.Text)
                Dim matricula As New Altera_Veiculo(CodigoTextBox2.Text, ViaturaTextBox.Text, Data_CargaDateTimePicker.Text, Hora_CargaMaskedTextBox.Text, Local_CargaTextBox.Text, Local_DescargaTextBox.Text)

                If matricula.ShowDialog() = DialogResult.OK Then
                    ToolStripButton2.PerformClick()

                    Select Case My.Settings.idioma
                        Case "it-IT" : msg = "Dados da viatura modificados com sucesso!"
                        Case "fr-FR" : msg = "Dados da viatura modificados com sucesso!"
                        Case "en-EN" : msg = "Dados da viatura modificados com sucesso!"
                        Case "pt-PT" : msg = "Dados da viatura modificados com sucesso!"
                        Case "es-ES" : msg = "Datos del vehículo modificados con éxito!"
                    End Select
                    MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Exit Sub
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' This handler has no licence or password check, so payment verification stays available when
    ''' the licence has expired.
    ''' </summary>
    Private Sub VerificarPagamentosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerificarPagamentosToolStripMenuItem.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - " & VerificarPagamentosToolStripMenuItem.Text & " - " & CodigoTextBox2.Text)
        Dim Verifica As New Verificar_Pagamentos(CodigoTextBox2.Text)
        Verifica.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets rate and VAT value to zero and stores the exemption text and code on every line of the
    ''' document. The header code is mapped to CODIGO_AUTO through the subquery, which must yield at
    ''' most one row. Single quotes in all three inputs are doubled before they are built into the
    ''' SQL.
    ''' </summary>
    Private Sub Atribui_IVA_Valor_Zero(ByVal CodDocZ As String, ByVal RIsencao As String, ByVal RIsencaoCode As String)
        Executa_Query_Sem_Retorno_Sem_OK("UPDATE DOCUMENTO_LN SET Taxa_Iva = 0, Valor_Iva = 0, RIsencao='" & Replace(RIsencao, "'", "''") & "', RIsencaoCode='" & Replace(RIsencaoCode, "'", "''") & "' WHERE CODIGO = (SELECT CODIGO_AUTO FROM DOCUMENTO_CB WHERE CODIGO = '" & Replace(CodDocZ, "'", "''") & "')", "", "Erro ao atribuir taxa de iva zero às linhas!")
    End Sub

    ''' <summary>
    ''' Clears the sent flag and resets ATDOCCODEID to 'VAZIO' on the header in both DOCUMENTO_CB
    ''' and DOCFINAL_CB for the given code. This makes the document eligible to be sent to the AT
    ''' again.
    ''' </summary>
    Private Sub Reenviar_Guia_AT(ByVal CodDocAT As String)
        Dim iConn As SqlConnection = Nothing
        Dim sqlComm As SqlCommand = Nothing
        Dim RetVal As String = String.Empty
        Dim sSQL As String = ""
        Dim With_Error As Boolean = False
        Dim i_Conn As String = My.Settings.BrirobexConnectionString

        Try
            iConn = New SqlConnection(i_Conn)

            sqlComm = New SqlCommand
            sSQL = "UPDATE DOCUMENTO_CB SET SENTAT=0, ATDOCCODEID='VAZIO' WHERE CODIGO = @Codigo"
            With sqlComm
                .CommandType = CommandType.Text
                .CommandText = sSQL
                .Connection = iConn
                .Parameters.AddWithValue("@Codigo", CodDocAT)
            End With

            ' One open connection serves both updates. They are not wrapped in a transaction, so a
            ' failure in the second leaves the first applied.
            iConn.Open()
            RetVal = sqlComm.ExecuteNonQuery.ToString()

            Dim sqlComm1 As New SqlCommand
            sSQL = "UPDATE DOCFINAL_CB SET SENTAT=0, ATDOCCODEID='VAZIO' WHERE CODIGO = @Codigo"
            With sqlComm1
                .CommandType = CommandType.Text
                .CommandText = sSQL
                .Connection = iConn
                .Parameters.AddWithValue("@Codigo", CodDocAT)
            End With

            ' If the first update throws, this one never runs and the error message is shown. A
            ' code that matches no rows raises no exception and still gets the success message.
            RetVal = sqlComm1.ExecuteNonQuery.ToString()

        Catch ex As Exception
            MessageBox.Show("Erro ao atribuir marcar documento como não enviado à AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            With_Error = True
        Finally
            iConn.Close()
            ' The success message sits in Finally, guarded by the flag, so it appears only when
            ' neither update threw.
            If With_Error = False Then
                MessageBox.Show("Documento desbloqueado para envio à AT!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Opens MudaVendedor2 with the document code and the seller currently shown in
    ''' VendedorComboBox. Whatever that dialog returns, this form does nothing further.
    ''' </summary>
    Private Sub AlterarVendedorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlterarVendedorToolStripMenuItem.Click
        Dim selVendedor As String

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If GetOptionPWD("AlterarVendedor") = SimpleCrypt("NADA") Then ' Pede palavra Chave
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Alterar Vendedor de Documento " & CodigoTextBox2.Text)
            selVendedor = VendedorComboBox.Text
            Dim MudaVendedor As New MudaVendedor2(CodigoTextBox2.Text, selVendedor)
            MudaVendedor.ShowDialog()
        Else
            Dim frm As New OptionPWD("AlterarVendedor", "Digite o código de segurança :")
            If frm.ShowDialog = DialogResult.OK Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Alterar Vendedor de Documento " & CodigoTextBox2.Text)
                selVendedor = VendedorComboBox.Text
                Dim MudaVendedor As New MudaVendedor2(CodigoTextBox2.Text, selVendedor)
                MudaVendedor.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chooses the AT guide import screen from the CGUIASWBS setting. In that mode it waits for the
    ''' shared CGUIAS_ON flag in CONFIGURACOES to read false, sets it to 1, and only then opens
    ''' GuiasAT_wbs.
    ''' </summary>
    Private Sub btnGuiasATCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuiasATCode.Click
        Dim Answer As Boolean = False
        Dim Count As Integer = 0

        ' The log entry is written before the licence check, so it is recorded even when the
        ' licence stops the action.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Importar Códigos AT para as guias ")

        Dim det_val_lic As String = Verifica_Validade_Licensa()

        If Val(det_val_lic) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If Verifica_CGuias_wbs() = True Then
            Answer = True
            ' The flag is re-read with no delay between reads. Each pass increments Count, so the
            ' wait is bounded by read attempts, not by time.
            Do Until Answer = False
                Count += 1
                Answer = Get_Comunica_Guias_Curso()
                ' The check follows the read, so even a 5000th read that returns False exits with
                ' the "try again" message instead of continuing.
                If Count = 5000 Then
                    Select Case My.Settings.idioma
                        Case "it-IT" : msg = "De momento não é possivel a comunicação de documentos." & vbNewLine & "Por favor tente de novo dentro de alguns segundos."
                        Case "fr-FR" : msg = "De momento não é possivel a comunicação de documentos." & vbNewLine & "Por favor tente de novo dentro de alguns segundos."
                        Case "en-EN" : msg = "De momento não é possivel a comunicação de documentos." & vbNewLine & "Por favor tente de novo dentro de alguns segundos."
                        Case "pt-PT" : msg = "De momento não é possivel a comunicação de documentos." & vbNewLine & "Por favor tente de novo dentro de alguns segundos."
                        Case "es-ES" : msg = "Actualmente no es posible la comunicación de documentos." & vbNewLine & "Vuelve a intentarlo en unos segundos."
                    End Select
                    MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            Loop

            ' The flag is set only after it has been seen as false. The set is a separate UPDATE,
            ' so another client reading between the two statements can also see it free.
            Comunica_Guias_True()

            Dim Guia_wbs As New GuiasAT_wbs
            Guia_wbs.ShowDialog()
        Else
            ' In the other mode GuiasAT opens directly, without reading or setting CGUIAS_ON.
            Dim Guia As New GuiasAT
            Guia.ShowDialog()
        End If
    End Sub

    Private Sub ReenviarGuiaÀATToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReenviarGuiaÀATToolStripMenuItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If GetOptionPWD("ReEnviaGuiaAT") = SimpleCrypt("NADA") Then ' Pede palavra Chave
            ' The user must confirm with Yes before Reenviar_Guia_AT clears the sent state.
            ' Answering No, like cancelling OptionPWD, leaves the database untouched.
            If MessageBox.Show("Atenção, só deverá efectuar este passo no caso da guia ainda não ter sido enviada à AT e ter inserido um código manual!" & Chr(10) & Chr(13) & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            Else
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Reenviar Guia à AT : " & CodigoTextBox2.Text)
                Reenviar_Guia_AT(CodigoTextBox2.Text)
            End If
        Else
            Dim Frm As New OptionPWD("ReEnviaGuiaAT", "Digite o código de segurança :")
            If Frm.ShowDialog = DialogResult.OK Then
                If MessageBox.Show("Atenção, só deverá efectuar este passo no caso da guia ainda não ter sido enviada à AT e ter inserido um código manual!" & Chr(10) & Chr(13) & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Exit Sub
                Else
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Reenviar Guia à AT : " & CodigoTextBox2.Text)
                    Reenviar_Guia_AT(CodigoTextBox2.Text)
                End If
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Has no declared return type, so it returns Object holding the Boolean read from CGUIASWBS.
    ''' It passes False as the final argument, where the two other Boolean reads here pass True.
    ''' </summary>
    Private Function Verifica_CGuias_wbs()
        Dim sSql As String = "SELECT CGUIASWBS FROM CONFIGURACOES"
        Verifica_CGuias_wbs = Executa_Query_Retorna_Scalar_Boolean(sSql, "", "Erro ao verificar modo de comunicação de guias à AT!", False)
    End Function

    ''' <summary>
    ''' The log line is written before the licence check, unlike in most handlers here.
    ''' </summary>
    Private Sub CopiarDocumentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiarDocumentoToolStripMenuItem.Click
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Copiar Documento")

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Origin and destination types are both set to the current document's type, making the
        ' export a same-type copy. CInt throws if lblTipoDoc holds non-numeric text.
        Principal.TpDocDestino = CInt(lblTipoDoc.Text)
        Principal.TpDocOrigem = CInt(lblTipoDoc.Text)

        ' Opens Tree_Export_Doc as a child form with the mode "COPIA" and the current document
        ' code as arguments.
        Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"COPIA", CodigoTextBox2.Text}, True, Nothing)

    End Sub

    ''' <summary>
    ''' Marks a guide communication as running. btnGuiasATCode calls this only after
    ''' Get_Comunica_Guias_Curso has read the flag as false.
    ''' </summary>
    Private Sub Comunica_Guias_True()
        Dim query As String = "UPDATE CONFIGURACOES SET CGUIAS_ON = 1"
        Executa_Query_Sem_Retorno_Sem_OK(query, "", "Erro ao marcar comunicação de guias à AT em curso!")
    End Sub

    ''' <summary>
    ''' Reads the flag that btnGuiasATCode polls. A true value means another communication is still
    ''' marked as running.
    ''' </summary>
    Private Function Get_Comunica_Guias_Curso()
        Dim sSql As String = "SELECT CGUIAS_ON FROM CONFIGURACOES"
        Get_Comunica_Guias_Curso = Executa_Query_Retorna_Scalar_Boolean(sSql, "", "Erro ao verificar comunicação de guias à AT em curso!", True)
    End Function

    ''' <summary>
    ''' Reads SENTAT from DOCFINAL_CB only. The flag in DOCUMENTO_CB, which Reenviar_Guia_AT also
    ''' resets, is not consulted.
    ''' </summary>
    Private Function Verifica_Doc_Enviado_AT(ByVal CodDoc As String)
        Dim sSql As String = "SELECT SENTAT FROM DOCFINAL_CB WHERE CODIGO = '" & Replace(CodDoc, "'", "''") & "'"
        Verifica_Doc_Enviado_AT = Executa_Query_Retorna_Scalar_Boolean(sSql, "", "Erro ao verificar documento enviado à AT!", True)
    End Function

    Private Sub AlterarDadosDeEnvioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlterarDadosDeEnvioToolStripMenuItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' This check comes before the password step, so a document already sent to the AT is
        ' refused without prompting for a code.
        If Verifica_Doc_Enviado_AT(CodigoTextBox2.Text) = True Then
            MessageBox.Show("Este documento já foi enviado à AT, não pode ser modificado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If GetOptionPWD("AlterarDadosEnvio") = SimpleCrypt("NADA") Then ' Pede palavra Chave
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Alterar dados de envio de documento : " & CodigoTextBox2.Text)
            ' Corrigir_Morada receives only the document code; its result is not used here.
            Dim Envio As New Corrigir_Morada(CodigoTextBox2.Text)
            Envio.ShowDialog()
        Else
            Dim frm As New OptionPWD("AlterarDadosEnvio", "Digite o código de segurança :")
            If frm.ShowDialog = DialogResult.OK Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Alterar dados de envio de documento : " & CodigoTextBox2.Text)
                Dim Envio As New Corrigir_Morada(CodigoTextBox2.Text)
                Envio.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies one chosen exemption to all lines. It zeroes their VAT, recalculates totals, reloads
    ''' the lines, selects the matching entry in RIsencaoComboBox and finally runs
    ''' ToolStripButton4's Click handler.
    ''' </summary>
    Private Sub btnIsencaoIva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIsencaoIva.Click
        Dim Answer As String

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Vai aplicar o mesmo motivo de isenção de iva a todas as linhas do documento!" & Chr(10) & Chr(13) & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If

        Dim RIsencaoSel As String = ""
        Dim RIsencaoSelCode As String = ""

        Dim RIFrmDoc As New RIsencoesDoc

        If RIFrmDoc.ShowDialog() = DialogResult.OK Then
            ' The selected cell is expected to read "code => text", the same format the combo box
            ' match builds from Codigo and Mencao_Doc.
            Answer = RIFrmDoc.DataGridView1.CurrentRow.Cells(0).Value.ToString
            Dim Answer1 As String() = Answer.Split("="c)
            ' Example: "AB1 => Texto" splits on '=' into "AB1 " and "> Texto". The code "AB1" is 3
            ' characters, so it is accepted, and dropping the first character of "> Texto" after
            ' trimming leaves "Texto". Text containing a second '=' or a code longer than 4
            ' characters leaves both values empty, yet the lines are still zeroed below.
            If Answer1.Length = 2 Then
                If Answer1(0).Trim().Length <= 4 Then
                    RIsencaoSel = Answer1(1).Trim.Substring(1).Trim
                    RIsencaoSelCode = Answer1(0).Trim
                End If
            End If
        Else
            RIFrmDoc.Dispose()
            Exit Sub
        End If

        ' The dialog is disposed on both paths, and only after its grid value has been read.
        RIFrmDoc.Dispose()

        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Atribuir isenção de iva a todas as linhas : " & CodigoTextBox2.Text)

        Atribui_IVA_Valor_Zero(CodigoTextBox2.Text, RIsencaoSel, RIsencaoSelCode)

        ' Totals must be recalculated after the lines are zeroed, and the lines reloaded after
        ' that, so the grid and totals reflect the new zero VAT.
        Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)

        Carrega_Linhas(Codigo_AutoTextBox.Text)

        ' Compares the raw, untrimmed Answer with each item's "Codigo => Mencao_Doc". Only an
        ' exact match changes the selection.
        For Each item In RIsencaoComboBox.Items
            Dim drv As DataRowView = CType(item, DataRowView)
            If Answer.ToString.Equals(drv("Codigo") & " => " & drv("Mencao_Doc")) Then
                RIsencaoComboBox.SelectedItem = item
                Exit For
            End If
        Next

        ToolStripButton4.PerformClick()

    End Sub

    ''' <summary>
    ''' Refills an emptied box with zero and selects it so the next keystroke replaces it. The
    ''' refill raises TextChanged again, but the text is no longer empty, so it does not repeat.
    ''' </summary>
    Private Sub Preco_M2TextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Preco_M2TextBox.TextChanged
        If Preco_M2TextBox.Text = "" Then
            Preco_M2TextBox.Text = "0,000"
            Preco_M2TextBox.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Same refill rule as the price box, with "0" as the value.
    ''' </summary>
    Private Sub Taxa_IvaTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Taxa_IvaTextBox.TextChanged
        If Taxa_IvaTextBox.Text = "" Then
            Taxa_IvaTextBox.Text = "0"
            Taxa_IvaTextBox.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Click fires after the CheckBox has already toggled, so Checked here is the new state and
    ''' State records it. The password only decides whether that new state may stand.
    ''' </summary>
    Private Sub PrecoManualCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrecoManualCheckBox.Click
        Dim State As Boolean = PrecoManualCheckBox.Checked

        If GetOptionPWD("PrecoManual") = SimpleCrypt("NADA") Then ' Pede palavra Chave
            If PrecoManualCheckBox.Checked = True Then
                Preco_M2TextBox.ReadOnly = False
                Preco_M2TextBox.Focus()
            Else
                Preco_M2TextBox.ReadOnly = True
            End If
        Else
            Dim frm As New OptionPWD("PrecoManual", "Digite o código de segurança :")
            If frm.ShowDialog = DialogResult.OK Then
                If PrecoManualCheckBox.Checked = True Then
                    Preco_M2TextBox.ReadOnly = False
                    Preco_M2TextBox.Focus()
                Else
                    Preco_M2TextBox.ReadOnly = True
                End If
            Else
                ' When OptionPWD is cancelled, the box is set back to the opposite of State,
                ' undoing the user's toggle. Setting Checked in code does not raise Click again,
                ' and the ReadOnly state of the price box is left as it was.
                If State = True Then
                    PrecoManualCheckBox.Checked = False
                Else
                    PrecoManualCheckBox.Checked = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' AltObsDoc receives the document code and the notes currently shown. This form does not read
    ''' back any change it makes.
    ''' </summary>
    Private Sub AlterarObservaçõesDeDocumentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlterarObservaçõesDeDocumentoToolStripMenuItem.Click
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If GetOptionPWD("AlterarObservacoes") = SimpleCrypt("NADA") Then ' Pede palavra Chave
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Alterar observações de documento : " & CodigoTextBox2.Text)
            Dim AltOBS As New AltObsDoc(CodigoTextBox2.Text, ObservacoesTextBox.Text)
            AltOBS.ShowDialog()
        Else
            Dim frm As New OptionPWD("AlterarObservacoes", "Digite o código de segurança :")
            If frm.ShowDialog = DialogResult.OK Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - Alterar observações de documento : " & CodigoTextBox2.Text)
                Dim AltOBS As New AltObsDoc(CodigoTextBox2.Text, ObservacoesTextBox.Text)
                AltOBS.ShowDialog()
            End If
        End If
    End Sub

End Class
