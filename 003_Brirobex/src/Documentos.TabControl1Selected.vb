Imports System.IO.StringWriter
Imports System.Data.Sql
Imports System.Security.Cryptography
Imports System.Web
Imports FensaRia
Imports FensaRia.Shapes
Imports FensaRia.Ports
Imports FensaRia.Core
Imports FensaRia.Helper
Imports FensaRia.Layers
Imports System.Math
Imports DevComponents.DotNetBar.Controls
Imports System.Net.Mail
Imports BrirobexComponents

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs each time TabControl1 changes its selected page; index 0 is the header page and index 1
    ''' the detail page. When the detail page is selected while NewReg is True, a new document goes
    ''' through customer or duplicate checks. It then gets its header fields, a temporary code from
    ''' GetTempNextCode2, a save for its type, its sequence number and a reload, and finally an
    ''' edit-state check on the stored row. Any selection not left early then refreshes the lines
    ''' and the header-page extras, and decides whether the controls come back on.
    ''' </summary>
    Private Sub TabControl1_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles TabControl1.Selected


        ' Index 1 is tested three separate times: first to lock the controls, then to reset the
        ' scroll, then to run the new-document block. On index 0 nothing in this method disables
        ' or re-enables the navigator or the tab control.
        If TabControl1.SelectedIndex = 1 Then

            ' The navigator and tab control stay disabled through the whole new-document path.
            ' Only the branch at the end and the edit-state exits re-enable them, so every other
            ' Exit Sub below leaves them in whatever state this line set.
            DOCUMENTO_CBBindingNavigator.Enabled = False
            ' The Selected event is raised after the page has changed, so disabling TabControl1
            ' here does not undo the selection that raised it.
            TabControl1.Enabled = False
            ' DoEvents repaints the disabled controls before the slow queries and saves start.
            ' Input queued meanwhile reaches controls that are already disabled.
            Application.DoEvents()

        End If


        ' num_doc gets the temporary code only on the new-document path. On every other selection
        ' it stays empty, and so do txt_doc and cur_sec.
        Dim num_doc As String = String.Empty
        Dim txt_doc As String = String.Empty
        ' cur_sec carries the sequence number, as text, from GetTempNextCode2 to the @IntNumero
        ' parameter of whichever save branch runs.
        Dim cur_sec As String = String.Empty

        Dim cur_cod As String = String.Empty
        ' cod_pai is a second name for the temporary code. The save branches pass it as @Codigo to
        ' the numbering UPDATE and as the argument of GetCodigoAutoDocumento for the reload.
        Dim cod_pai As String = String.Empty
        Dim descr As String = String.Empty
        Dim cod_lin As String = String.Empty

        ' The tree is emptied on every tab change, so it only holds the lines that
        ' Actualiza_Linhas adds later.
        AdvTree1.Nodes.Clear()

        ' Each page is scrolled back to its top-left corner when it becomes the selected page, so
        ' it opens at its first fields whatever position it was left at.
        If TabControl1.SelectedIndex = 0 Then
            TabPage1.AutoScrollPosition = New Point(0, 0)
        End If

        If TabControl1.SelectedIndex = 1 Then
            TabPage2.AutoScrollPosition = New Point(0, 0)
        End If


        ' Everything up to the matching End If runs only for index 1; index 0 goes straight to
        ' Continue_Process.
        If TabControl1.SelectedIndex = 1 Then

            ' The checks and the save run only the first time a new document reaches the detail
            ' tab, because NewReg is cleared at the end of this block.
            If NewReg Then


                'VERIFICAR SE JA EXISTE ALGUM RECIBO EM ATRASO

                Select Case lblTipoDoc.Text

                    ' Only these document types run the customer checks: blocked, overdue and
                    ' credit limit. Every other type goes to Case Else, which runs the
                    ' supplier-document duplicate check instead.
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "12", "13", "19", "21", "33", "34", "45"

                        ' The count is taken before the blocked-customer test but used only in the
                        ' overdue step. A receipt counts as overdue when all of these hold: type
                        ' 1, 10, 13 or 45; Liquidado = 0; EMITIR = 1; status not 'A'; and a due
                        ' date before the server clock. Quotes in the customer code are doubled,
                        ' so A'B is sent as 'A''B'.
                        Dim qtd_recibos_atrasos As Integer = Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE Cod_Cliente = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "' AND Liquidado = 0 and tipo_doc in ('1','10','13','45') AND EMITIR = 1 AND InvoiceStatus <> 'A' AND DataVencimento <  (select getdate())", "", "Erro ao verificar recibos em atraso!", 0)

                        'CLIENTE BLOQUEADO
                        If Verifica_Cliente_Bloqueado(Cod_ClienteTextBox.Text) = "4" Then

                            ' This branch runs when Verifica_Cliente_Bloqueado returns "4". The
                            ' it, fr and en settings all show the Portuguese text; only es-ES gets
                            ' its own message.
                            Select Case My.Settings.idioma

                                ' msg is not declared in this method. When My.Settings.idioma
                                ' holds none of the five listed values, no Case assigns it and the
                                ' dialog shows whatever text msg already held. The same holds for
                                ' every language Select here that assigns msg.
                                Case "it-IT"
                                    msg = "Este cliente encontra-se bloqueado!" & vbCrLf & "Deseja continuar com o documento?"
                                Case "fr-FR"
                                    msg = "Este cliente encontra-se bloqueado!" & vbCrLf & "Deseja continuar com o documento?"
                                Case "en-EN"
                                    msg = "Este cliente encontra-se bloqueado!" & vbCrLf & "Deseja continuar com o documento?"
                                Case "pt-PT"
                                    msg = "Este cliente encontra-se bloqueado!" & vbCrLf & "Deseja continuar com o documento?"
                                Case "es-ES"
                                    msg = "Este cliente está bloqueado!" & vbCrLf & "Desea continuar con el documento?"
                            End Select

                            ' Only this answer decides. No abandons the document; Yes leads to the
                            ' optional security code and then past the overdue and credit-limit
                            ' checks.
                            If BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                                ' Every refusal clicks ToolStripButton3 and then leaves. Because
                                ' NewReg is still True, the next selection of the detail tab runs
                                ' all of these checks again.
                                Me.ToolStripButton3.PerformClick()
                                ' Leaving here also skips Continue_Process, so neither
                                ' Actualiza_Linhas nor the tree timer runs for this selection.
                                Exit Sub

                            Else


                                ' The same option key, LimiteCredito, guards all five
                                ' security-code prompts in this method, so one stored code covers
                                ' the blocked, overdue and credit-limit overrides. Using disposes
                                ' FrmPass when the block ends, including when an Exit Sub leaves
                                ' from inside it.
                                Using FrmPass As Form = New OptionPWD("LimiteCredito", "Digite o código de segurança :")
                                ' The security-code dialog opens only when the stored
                                ' LimiteCredito code differs from SimpleCrypt of the literal
                                ' compared here. When they are equal, answering Yes is enough to
                                ' continue. FrmPass is created either way.
                                If GetOptionPWD("LimiteCredito") <> SimpleCrypt("NADA") Then


                                    ' Any result other than OK, including closing the dialog,
                                    ' counts as a refusal. The same early exit as answering No is
                                    ' taken.
                                    If FrmPass.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                                        ' Nothing has been saved yet at this point, so cancelling
                                        ' the code leaves no row behind; only the click on
                                        ' ToolStripButton3 and the exit take place.
                                        Me.ToolStripButton3.PerformClick()
                                        Exit Sub
                                    End If


                                End If
                                End Using

                                ' Accepting the override for a blocked customer jumps straight to
                                ' PROCEED_CONTINUE, so the overdue-payment and credit-limit checks
                                ' below are skipped for that document.
                                GoTo PROCEED_CONTINUE

                            End If


                        End If

                        'VERIFICAR SE RECIBO EM ATRASO BLOQUEIA DOCUMENTOS POR CLIENTE
                        If qtd_recibos_atrasos > 0 AndAlso Executa_Query_Retorna_Scalar_Boolean("SELECT CAST(ISNULL(PagAtrasoBloqueiaDocs, 0) AS BIT) FROM Clientes WHERE Codigo_Manual = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "'", "", "Erro ao verificar bloqueio encomendas de cliente com recibos em atraso!", False) Then

                            ' Overdue receipts stop the document only when the customer's
                            ' PagAtrasoBloqueiaDocs flag is set. A NULL flag is read as 0, so the
                            ' warning is skipped. With no overdue receipts, the Clientes query is
                            ' not run at all because of AndAlso.
                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Este cliente tem pagamentos em atraso!" & vbCrLf & "Deseja continuar com o documento?"
                                Case "fr-FR"
                                    msg = "Este cliente tem pagamentos em atraso!" & vbCrLf & "Deseja continuar com o documento?"
                                Case "en-EN"
                                    msg = "Este cliente tem pagamentos em atraso!" & vbCrLf & "Deseja continuar com o documento?"
                                Case "pt-PT"
                                    msg = "Este cliente tem pagamentos em atraso!" & vbCrLf & "Deseja continuar com o documento?"
                                Case "es-ES"
                                    msg = "Este cliente tem pagamentos em atraso!" & vbCrLf & "Quiere seguir con el documento?"
                            End Select

                            ' This prompt is reached only when Verifica_Cliente_Bloqueado did not
                            ' return "4": a blocked customer has either left above or jumped past
                            ' this check.
                            If BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                                Me.ToolStripButton3.PerformClick()
                                Exit Sub

                            Else


                                ' The overdue override has no GoTo: after a valid code, execution
                                ' falls into the credit-limit check. A customer can therefore be
                                ' asked for the code twice.
                                Using FrmPass As Form = New OptionPWD("LimiteCredito", "Digite o código de segurança :")
                                ' GetOptionPWD and SimpleCrypt are called again for each prompt,
                                ' so the comparison is made afresh every time rather than once for
                                ' the whole method.
                                If GetOptionPWD("LimiteCredito") <> SimpleCrypt("NADA") Then


                                    If FrmPass.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                                        Me.ToolStripButton3.PerformClick()
                                        Exit Sub
                                    End If


                                End If
                                End Using

                            End If


                        End If

                        'VERIFICAR SE CLIENTE EXCEDEU O SEU LIMITE DE CREDITO
                        If Get_Limite_Credito_Cliente(Cod_ClienteTextBox.Text) > 0 AndAlso Get_Limite_Debitos_Cliente(Cod_ClienteTextBox.Text) > Get_Limite_Credito_Cliente(Cod_ClienteTextBox.Text) Then


                            ' This point is reached only when the credit limit is above zero and
                            ' the customer's debts exceed it. A limit of 0 means no limit. For
                            ' example, limit 1000 with debts 1200 arrives here; limit 0 with debts
                            ' 5000 skips the check. With automatic blocking on,
                            ' Actualiza_Tipo_Cliente runs before the user is asked, so answering
                            ' No does not undo it.
                            If Get_Bloqueia_Cliente_Auto() = True Then

                                ' Every customer check reads the text of Cod_ClienteTextBox at the
                                ' moment the page is selected. The customer updated here is
                                ' whatever code that box shows, whether or not the value has been
                                ' committed to the row yet.
                                Actualiza_Tipo_Cliente(Cod_ClienteTextBox.Text)

                                Select Case My.Settings.idioma

                                    Case "it-IT"
                                        msg = "Este cliente já excedeu o limite de crédito!" & vbCrLf & "Deseja continuar com o documento?"
                                    Case "fr-FR"
                                        msg = "Este cliente já excedeu o limite de crédito!" & vbCrLf & "Deseja continuar com o documento?"
                                    Case "en-EN"
                                        msg = "Este cliente já excedeu o limite de crédito!" & vbCrLf & "Deseja continuar com o documento?"
                                    Case "pt-PT"
                                        msg = "Este cliente já excedeu o limite de crédito!" & vbCrLf & "Deseja continuar com o documento?"
                                    Case "es-ES"
                                        msg = "Este cliente ha superado el límite de crédito!" & vbCrLf & "Desea continuar con el documento?"
                                End Select

                                ' With automatic blocking the customer has already been updated,
                                ' so this prompt only asks whether the document should go on.
                                If BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                                    Me.ToolStripButton3.PerformClick()
                                    Exit Sub

                                Else


                                    Using FrmPass As Form = New OptionPWD("LimiteCredito", "Digite o código de segurança :")
                                    If GetOptionPWD("LimiteCredito") <> SimpleCrypt("NADA") Then


                                        If FrmPass.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                                            Me.ToolStripButton3.PerformClick()
                                            Exit Sub
                                        End If


                                    End If
                                    End Using

                                    ' After the credit-limit override, control goes to
                                    ' PROCEED_CONTINUE, the same end point used by the
                                    ' blocked-customer path.
                                    GoTo PROCEED_CONTINUE

                                End If


                            Else

                                ' Without automatic blocking the decision is split into two
                                ' prompts: first whether to block, then whether to continue. For
                                ' example, No then Yes leaves the customer as it was and continues
                                ' after the code, while Yes then Yes blocks the customer and
                                ' continues.
                                Select Case My.Settings.idioma

                                    Case "it-IT"
                                        msg = "Este cliente já excedeu o limite de crédito!" & vbCrLf & "Deseja bloquear o cliente ?"
                                    Case "fr-FR"
                                        msg = "Este cliente já excedeu o limite de crédito!" & vbCrLf & "Deseja bloquear o cliente ?"
                                    Case "en-EN"
                                        msg = "Este cliente já excedeu o limite de crédito!" & vbCrLf & "Deseja bloquear o cliente ?"
                                    Case "pt-PT"
                                        msg = "Este cliente já excedeu o limite de crédito!" & vbCrLf & "Deseja bloquear o cliente ?"
                                    Case "es-ES"
                                        msg = "Este cliente ha superado el límite de crédito!" & vbCrLf & "Desea bloquear lo cliente"
                                End Select

                                ' Answering No here does not change the customer; only the Else
                                ' branch calls Actualiza_Tipo_Cliente.
                                If BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then



                                    ' This follow-up comes after the user declined to block. Its
                                    ' text holds only the continue question, without the
                                    ' credit-limit line.
                                    Select Case My.Settings.idioma

                                        Case "it-IT"
                                            msg = "Deseja continuar com o documento?"
                                        Case "fr-FR"
                                            msg = "Deseja continuar com o documento?"
                                        Case "en-EN"
                                            msg = "Deseja continuar com o documento?"
                                        Case "pt-PT"
                                            msg = "Deseja continuar com o documento?"
                                        Case "es-ES"
                                            msg = "Desea continuar con el documento?"
                                    End Select

                                    If BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                                        Me.ToolStripButton3.PerformClick()
                                        Exit Sub

                                    Else


                                        ' This override ends without a GoTo, but it is the last
                                        ' check in the block, so execution still reaches the end
                                        ' of the Select.
                                        Using FrmPass As Form = New OptionPWD("LimiteCredito", "Digite o código de segurança :")
                                        If GetOptionPWD("LimiteCredito") <> SimpleCrypt("NADA") Then


                                            If FrmPass.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                                                Me.ToolStripButton3.PerformClick()
                                                Exit Sub
                                            End If


                                        End If
                                        End Using

                                    End If


                                Else

                                    ' Blocking happens before the continue prompt, so the customer
                                    ' stays updated even if the document is then abandoned.
                                    Actualiza_Tipo_Cliente(Cod_ClienteTextBox.Text)

                                    ' The wording matches the prompt shown when the user declined
                                    ' to block; the two routes differ only in the blocking call
                                    ' just above.
                                    Select Case My.Settings.idioma

                                        Case "it-IT"
                                            msg = "Deseja continuar com o documento?"
                                        Case "fr-FR"
                                            msg = "Deseja continuar com o documento?"
                                        Case "en-EN"
                                            msg = "Deseja continuar com o documento?"
                                        Case "pt-PT"
                                            msg = "Deseja continuar com o documento?"
                                        Case "es-ES"
                                            msg = "Desea continuar con el documento?"
                                    End Select

                                    If BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.No Then
                                        Me.ToolStripButton3.PerformClick()
                                        Exit Sub

                                    Else


                                        Using FrmPass As Form = New OptionPWD("LimiteCredito", "Digite o código de segurança :")
                                        If GetOptionPWD("LimiteCredito") <> SimpleCrypt("NADA") Then


                                            If FrmPass.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                                                Me.ToolStripButton3.PerformClick()
                                                Exit Sub
                                            End If


                                        End If
                                        End Using

                                    End If

                                    ' PROCEED_CONTINUE sits in the Else of the credit-limit If, so
                                    ' after the jump only End If and End Select follow. The effect
                                    ' is the same as falling through to the save path.
                                    GoTo PROCEED_CONTINUE

                                End If

                            End If

                        Else
' All three GoTo PROCEED_CONTINUE jumps land here. From this point the Select ends and the save
' path runs, so every customer check above counts as passed.
PROCEED_CONTINUE:
                            'CASO NAO ENTROU NA COND ANTERIOR

                        End If

                    ' This branch covers the types not listed above, for example 10, 11, 14 to 18,
                    ' 20, 22 to 25 and 28.
                    Case Else


                        ' A document with the same CodDocFor, customer and type already in
                        ' DOCUMENTO_CB is refused outright, with no override. Type 15 never runs
                        ' this check.
                        If lblTipoDoc.Text <> 15 AndAlso Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE CODDOCFOR = '" & CodDocForTextBox.Text.Replace("'", "''") & "' and Cod_Cliente = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "' and Tipo_Doc = '" & lblTipoDoc.Text.Replace("'", "''") & "'", "", "Erro ao verificar documento de fornecedor!", 0) > 0 Then

                            ' The COUNT above uses plain equality. A blank CodDocForTextBox
                            ' therefore matches rows whose CODDOCFOR is an empty string, but never
                            ' rows where it is NULL, because = does not match NULL in SQL.
                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Este documento já foi lançado!"
                                Case "fr-FR"
                                    msg = "Este documento já foi lançado!"
                                Case "en-EN"
                                    msg = "Este documento já foi lançado!"
                                Case "pt-PT"
                                    msg = "Este documento já foi lançado!"
                                Case "es-ES"
                                    msg = "Este documento ha sido publicado en el programa!"
                            End Select

                            ' This branch offers no password override: after the message the
                            ' document is abandoned.
                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' The OK-only dialog is modal, so ToolStripButton3 is clicked only
                            ' after the user closes the message.
                            Me.ToolStripButton3.PerformClick()
                            Exit Sub

                        End If


                End Select

                ' A new document starts as not issued. That makes the EmitirCheckBox test near the
                ' end of the method take its unissued branch.
                Me.EmitirCheckBox.Checked = False


                ' lblTipoDoc drives every Select Case in this method. Its value is copied into
                ' Tipo_DocTextBox here, before any save branch commits the controls with Validate
                ' and EndEdit.
                Me.Tipo_DocTextBox.Text = Me.lblTipoDoc.Text


                ' minutos and getmin serve only the Criado and Modificado stamps. The
                ' delivery-time fill in the save branches builds its own time text, without
                ' padding.
                Dim minutos As Integer
                Dim getmin As String

                minutos = DateTime.Now.Minute
                getmin = minutos.ToString
                ' Only the minute is padded. For example, 14:05 gives "05", so the stamp reads
                ' "14:05" rather than "14:5". Day, month and hour are not padded.
                If getmin.Length = 1 Then
                    getmin = "0" & getmin
                End If


                ' Both stamps use the same moment and the same user, so on creation Criado and
                ' Modificado match.
                Me.CriadoTextBox.Text = Principal.lblUser.Text & " : " & DateTime.Now.Date.Day.ToString & "/" & DateTime.Now.Date.Month.ToString & "/" & DateTime.Now.Date.Year.ToString & " - " & DateTime.Now.Hour.ToString & ":" & getmin
                Me.ModificadoTextBox.Text = Principal.lblUser.Text & " : " & DateTime.Now.Date.Day.ToString & "/" & DateTime.Now.Date.Month.ToString & "/" & DateTime.Now.Date.Year.ToString & " - " & DateTime.Now.Hour.ToString & ":" & getmin

                ' The customer name is copied from txtNomeCliente rather than looked up, so the
                ' saved name is whatever that box shows when the page is selected.
                Me.Nome_ClienteTextBox.Text = txtNomeCliente.Text

                ' The main currency comes from Empresa, and the secondary currency and its rate
                ' come from CONFIGURACOES and tipo_moeda. When a query fails, each box gets an
                ' empty string.
                Me.MoedaTextBox.Text = Executa_Query_Retorna_Scalar_String("SELECT CurrencyCode FROM Empresa", "", "Erro ao verificar moeda principal!", "")
                Me.MoedaSecTextBox.Text = Executa_Query_Retorna_Scalar_String("SELECT MOEDASEC FROM CONFIGURACOES", "", "Erro ao verificar moeda secundária!", "")
                ' The rate is found through a subquery on CONFIGURACOES, so it belongs to the same
                ' MoedaSec code shown on the line above as long as that table does not change
                ' between the two reads.
                Me.CambioTextBox.Text = Executa_Query_Retorna_Scalar_String("select cambio from tipo_moeda where codigo = (SELECT MoedaSec FROM CONFIGURACOES)", "", "Erro ao verificar taxa de cambio de moeda secundária!", "")


                Dim num_sec As Integer = 0
                ' num_sec is returned through the last argument as the sequence number. num_doc is
                ' the temporary code, and it is used both for display and, as cod_pai, to find the
                ' saved row in the UPDATE below.
                num_doc = Model.DocumentoCbTable.GetTempNextCode2(_modelContext, lblTipoDoc.Text, True, num_sec)
                ' The Integer is turned into text here, so @IntNumero is later sent as a string
                ' parameter.
                cur_sec = num_sec
                cod_pai = num_doc
                ' The code must be in CodigoTextBox2 before the save below, because the UPDATE
                ' finds the row by this same value.
                Me.CodigoTextBox2.Text = num_doc

                ''GERAR CODIGO TEMPORARIO DO DOCUMENTO
                txt_doc = Executa_Query_Retorna_Scalar_String("SELECT TMPABRV FROM TIPOS_DOCUMENTOS WHERE CODIGO = '" & lblTipoDoc.Text.Replace("'", "''") & "'", "", "Erro ao verificar abreviatura do documento!", "XX")

                'GERAR CODIGO DE BARRAS TEMPORARIO

                Me.CBarrasLabel2.Text = "*O-" & CodigoTextBox2.Text & "*"

                ' The row is marked as not in edit before it is first saved, so the stored row
                ' starts with InEdit = False.
                CType(Me.DOCUMENTO_CBBindingSource.Current, DataRowView)("InEdit") = False


                ' Every branch that saves follows the same order: commit the controls, write the
                ' date bindings, save the row, update the number, then reload. The UPDATE relies
                ' on the row already being in the database.
                Select Case lblTipoDoc.Text

                    ' Types 1 to 25, 28 and 45 each have a Case of their own. Types 33 and 34 run
                    ' the customer checks above but match none of these Cases, so they get no
                    ' save, numbering UPDATE or reload.
                    Case "1"
                        ' Validate commits the value of the focused control before the bindings
                        ' are written.
                        Me.Validate()
                        ' WriteValue pushes each picker's value into the bound row, even if the
                        ' picker has not raised a change yet. Without it, the saved dates could be
                        ' the defaults.
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        ' DataBindings(0) takes each picker's first binding, so each picker must
                        ' have at least one binding. An empty collection throws here, outside any
                        ' Try.
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        ' Type 1 writes all four pickers, including Data_Carga, but leaves the
                        ' delivery time as the user set it, unlike types 3 to 6 and 12.
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        ' EndEdit closes the pending edit so that TableAdapter.Update sees the row
                        ' as added and inserts it.
                        DOCUMENTO_CBBindingSource.EndEdit()
                        ' After this call the row exists in DOCUMENTO_CB with CODIGO equal to
                        ' cod_pai, which the UPDATE below needs.
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        ' Once the row is saved, the issue date can no longer be changed from this
                        ' tab.
                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cdata As String

                        ' cn and cmd_Client are declared inside Case "1", so they exist only in
                        ' this Case. That lets every other Case declare its own cn, cmd_Client and
                        ' cdata under the same names.
                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            ' The numbering UPDATE uses its own SqlConnection built from
                            ' My.Settings.BrirobexConnectionString, apart from the TableAdapter
                            ' call above.
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                ' CommandType.Text runs the string as a plain SQL statement with
                                ' the two named parameters.
                                .CommandType = CommandType.Text
                                ' IntNumero receives the sequence number from GetTempNextCode2,
                                ' and CONTENCIOSO is reset to 0 in the same statement.
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                ' AddWithValue takes the parameter type from the .NET value, so
                                ' cur_sec and cod_pai both go out as string parameters.
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                ' If no row in DOCUMENTO_CB has this CODIGO, the UPDATE changes
                                ' nothing and raises no error, so the Catch does not run in that
                                ' case.
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            ' Open sits inside the Try, so a failure to connect is caught and
                            ' reported with the same message as a failed UPDATE.
                            cn.Open()

                            ' An UPDATE returns no result set, so ExecuteScalar gives Nothing and
                            ' CInt turns that into 0. new_num_doc does not hold a row count.
                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            ' A failed UPDATE only shows this message. The reload, the edit-state
                            ' checks and the rest of the method still run.
                            Select Case My.Settings.idioma

                                ' The Catch takes every exception type and does not show ex's own
                                ' text, so all failures of this step look the same to the user.
                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            ' The warning is modal; the reload below runs only after the user
                            ' closes it.
                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally
                            ' Close runs whether or not the UPDATE succeeded, so the connection is
                            ' released on both paths.
                            cn.Close()

                        End Try

                        ' Sucesso_Rec is set only for types 1 and 14, and it is set whether or not
                        ' the UPDATE above succeeded.
                        Sucesso_Rec = True


                        ' The table is reloaded with just this document, found by its CODIGO_AUTO,
                        ' so the bound row holds the values stored on the server, including
                        ' IntNumero.
                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        ' The tree is cleared again after the reload so that no lines from before
                        ' the reload remain.
                        AdvTree1.Nodes.Clear()

                    ' Type 2 passes the customer checks but skips the save, the number update and
                    ' the reload. The row stays unsaved in the binding source.
                    Case "2"

                    Case "3"
                        ' Type 3 fills in the delivery time but, unlike types 4, 5, 6 and 12, does
                        ' not write the load date binding.
                        Me.Validate()

                        ' cdata exists only inside Case "3". The types that do not fill the
                        ' delivery time have no such variable in use.
                        Dim cdata As String
                        cdata = CStr(DateTime.Now.Hour.ToString & ":" & DateTime.Now.Minute.ToString & ":00")
                        ' The current time is put only into a delivery date whose text contains
                        ' "00:00:00", that is, a picker left at midnight. Any other time is kept.
                        ' Minutes are not padded here, so 14:05 becomes "14:5:00".
                        Me.Data_EntregaDateTimePicker.Value = Me.Data_EntregaDateTimePicker.Value.ToString.Replace("00:00:00", cdata)


                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        ' EndEdit runs after the filled-in delivery date has been written to the
                        ' binding, so the row saved for type 3 holds the current time in place of
                        ' midnight.
                        DOCUMENTO_CBBindingSource.EndEdit()
                        ' The row is saved before the number UPDATE below.
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        ' The issue-date picker is not turned back on anywhere in this method, so
                        ' later selections of either page leave it disabled.
                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            ' new_num_doc is declared inside the Try and goes out of scope at End
                            ' Try; nothing after the Try can read it.
                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            ' ExecuteScalar still sends and runs the whole UPDATE, so the row
                            ' changes even though the call returns no value.
                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Finally
                            cn.Close()

                        End Try


                        ' The reload and the tree clear follow the same pattern as in type 1.
                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "4"
                        ' Type 4 fills in the delivery time the same way as type 3 and also writes
                        ' the load date.
                        Me.Validate()

                        Dim cdata As String
                        ' The fill relies on the picker's value text containing 00:00:00, which
                        ' depends on the current culture's time format. A format that writes
                        ' midnight as 12:00:00 AM leaves the value unchanged.
                        cdata = CStr(DateTime.Now.Hour.ToString & ":" & DateTime.Now.Minute.ToString & ":00")
                        ' The replacement only takes effect when the delivery date is at midnight.
                        Me.Data_EntregaDateTimePicker.Value = Me.Data_EntregaDateTimePicker.Value.ToString.Replace("00:00:00", cdata)


                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        ' TableAdapter.Update writes every pending change in
                        ' BrirobexDataSet.DOCUMENTO_CB, not only the current row, so any other
                        ' edited rows of that table are saved in the same call.
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "5"
                        ' Type 5 repeats the type 4 steps: delivery time filled in, all four dates
                        ' written.
                        Me.Validate()

                        Dim cdata As String
                        cdata = CStr(DateTime.Now.Hour.ToString & ":" & DateTime.Now.Minute.ToString & ":00")
                        ' Replace returns a String, and it is assigned to a Date property. VB
                        ' converts it back using the current culture, which is the same culture
                        ' ToString used to produce the text.
                        Me.Data_EntregaDateTimePicker.Value = Me.Data_EntregaDateTimePicker.Value.ToString.Replace("00:00:00", cdata)


                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        ' An exception from this call is not caught here. It leaves the handler
                        ' before the numbering UPDATE, with NewReg still True and the navigator
                        ' and tab control still disabled.
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "6"
                        ' Type 6 repeats the type 4 steps: delivery time filled in, all four dates
                        ' written.
                        Me.Validate()

                        Dim cdata As String
                        cdata = CStr(DateTime.Now.Hour.ToString & ":" & DateTime.Now.Minute.ToString & ":00")
                        ' For example, a delivery date at midnight and a clock reading of 16:45
                        ' give cdata "16:45:00", so the picker ends at 16:45 on the same day. A
                        ' delivery date already at 10:30 is left as it is.
                        Me.Data_EntregaDateTimePicker.Value = Me.Data_EntregaDateTimePicker.Value.ToString.Replace("00:00:00", cdata)


                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "7"
                        ' Type 7 writes all four dates without touching the delivery time, like
                        ' type 1 but without setting Sucesso_Rec.
                        Me.Validate()

                        ' Form.Validate returns False when the focused control's validation is
                        ' cancelled. The result is not checked, so the writes and the save below
                        ' run either way.
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "8"
                        ' Type 8 follows the same steps as type 7.
                        Me.Validate()

                        ' Type 8 is in the customer-check list but not among the types the overdue
                        ' queries count, which are 1, 10, 13 and 45. A saved type 8 document is
                        ' therefore not counted by those queries.
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "9"
                        ' Type 9 follows the same steps as type 7.
                        Me.Validate()

                        ' Type 9 is in the customer-check list, so the Case Else duplicate check
                        ' never runs for it. Two type 9 documents with the same CodDocFor for the
                        ' same customer are both accepted.
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally


                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "10"
                        ' Type 10 is not in the list of types with customer checks, so it reaches
                        ' here only after the duplicate-document check has passed.
                        Me.Validate()

                        ' The overdue queries count type 10, yet 10 is in neither customer-check
                        ' list. Saving a type 10 document therefore runs neither the opening
                        ' overdue check nor the closing warning.
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "11"
                        ' Type 11 went through the duplicate-document check and then saves like
                        ' type 7.
                        Me.Validate()

                        ' The duplicate check this type passed needs CodDocFor, customer and type
                        ' to match together. The same CodDocFor under another customer or another
                        ' type is not a duplicate.
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer

                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try

                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "12"
                        ' Type 12 fills in the delivery time like types 3 to 6 before writing the
                        ' dates.
                        Me.Validate()

                        ' Apart from types 3 to 6, type 12 is the only type that fills the
                        ' delivery time before writing the pickers.
                        Dim cdata As String
                        cdata = CStr(DateTime.Now.Hour.ToString & ":" & DateTime.Now.Minute.ToString & ":00")
                        ' As in type 3, the time is added only when the delivery date shows
                        ' midnight.
                        Me.Data_EntregaDateTimePicker.Value = Me.Data_EntregaDateTimePicker.Value.ToString.Replace("00:00:00", cdata)


                        ' After the fill, all four pickers are written, so type 12 saves the same
                        ' fields as types 4, 5 and 6.
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()


                    Case "13"
                        ' Type 13 passed the customer checks and saves like type 7.
                        Me.Validate()

                        ' Type 13 is in the customer-check list and is also counted by the overdue
                        ' queries. A type 13 document can therefore be counted as an overdue
                        ' receipt for its customer on later new documents when it meets the other
                        ' conditions.
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try

                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try

                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()


                    Case "14"
                        ' Type 14 writes the load date second instead of last. Each WriteValue
                        ' touches a different field, so the order does not change the saved row.
                        Me.Validate()
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()

                        DOCUMENTO_CBBindingSource.EndEdit()
                        ' Type 14 reaches this save through the duplicate check rather than the
                        ' customer checks. It is one of the two types that set Sucesso_Rec further
                        ' down.
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally


                            cn.Close()

                        End Try

                        ' As with type 1, Sucesso_Rec is set even when the UPDATE failed.
                        Sucesso_Rec = True


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()


                    Case "15"
                        ' Type 15 skips the duplicate-document check above, so a repeated
                        ' CodDocFor is accepted for this type.
                        Me.Validate()
                        ' In Case Else, AndAlso stops at the type-15 test, so no COUNT query is
                        ' sent for this type. That test compares the label text with the number
                        ' 15, so VB converts the text to a number and "15" compares equal.
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()

                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()

                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "16"
                        ' Types 16 to 18 went through the duplicate check and save like type 7.
                        Me.Validate()
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                ' The values travel as parameters, not inside the SQL text, so a
                                ' temporary code containing a quote needs no doubling here. The
                                ' concatenated queries above double their quotes instead.
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "17"
                        ' Same steps as type 16.
                        Me.Validate()
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            ' With SqlClient's default pooling, Close hands the physical
                            ' connection back to the pool, so opening one connection for each save
                            ' does not open a new server session every time.
                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "18"
                        ' Same steps as type 16.
                        Me.Validate()
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "19"
                        ' Type 19 passed the customer checks and saves like type 7.
                        Me.Validate()
                        ' Type 19 passed the customer checks and saves like type 7. Its Case does
                        ' not touch Sucesso_Rec, which keeps whatever value it already had.
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()

                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()

                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "20"
                        ' Types 20 and 22 to 25 went through the duplicate check and save like
                        ' type 7.
                        Me.Validate()
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "21"
                        ' Type 21 passed the customer checks and saves like type 7.
                        Me.Validate()
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()

                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "22"
                        ' Same steps as type 20.
                        Me.Validate()
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "23"
                        ' Same steps as type 20.
                        Me.Validate()
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "24"
                        ' Same steps as type 20.
                        Me.Validate()
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    Case "25"
                        ' Same steps as type 20.
                        Me.Validate()
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()


                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                    ' Like type 2, type 28 is not saved or renumbered here. Types without a Case
                    ' of their own also skip the save.
                    Case "28"

                    Case "45"
                        ' Type 45 is one of the types with customer checks and, as type 45, is
                        ' also counted in the overdue-receipt query.
                        Me.Validate()
                        Me.Data_PedidoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_EntregaDateTimePicker.DataBindings(0).WriteValue()
                        Me.DataEmissaoDateTimePicker.DataBindings(0).WriteValue()
                        Me.Data_CargaDateTimePicker.DataBindings(0).WriteValue()
                        DOCUMENTO_CBBindingSource.EndEdit()
                        DOCUMENTO_CBTableAdapter.Update(BrirobexDataSet.DOCUMENTO_CB)

                        DataEmissaoDateTimePicker.Enabled = False

                        Dim cn As SqlClient.SqlConnection = Nothing
                        Dim cmd_Client As SqlClient.SqlCommand

                        Try


                            Dim new_num_doc As Integer
                            cn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)
                            cmd_Client = New SqlClient.SqlCommand
                            With cmd_Client
                                .CommandType = CommandType.Text
                                .CommandText = "UPDATE DOCUMENTO_CB SET INTNUMERO = @IntNumero, CONTENCIOSO = 0 WHERE CODIGO = @Codigo"
                                .Parameters.AddWithValue("@IntNumero", cur_sec)
                                .Parameters.AddWithValue("@Codigo", cod_pai)
                                .Connection = cn
                            End With

                            cn.Open()

                            new_num_doc = CInt(cmd_Client.ExecuteScalar)

                        Catch ex As Exception

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "fr-FR"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "en-EN"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "pt-PT"
                                    msg = "Erro ao actualizar código do documento!"
                                Case "es-ES"
                                    msg = "Error al actualizar el código del documento!"
                            End Select

                            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Finally

                            cn.Close()

                        End Try


                        DOCUMENTO_CBTableAdapter.FillByCodigoAuto(BrirobexDataSet.DOCUMENTO_CB, GetCodigoAutoDocumento(cod_pai))
                        AdvTree1.Nodes.Clear()

                End Select

                ' The edit state is checked after the save and reload, so it is read for the
                ' document as stored on the server.
                Dim UserInEdit As String = InEditCheck(True)
                ' arr_useredit stays Nothing unless UserInEdit holds non-blank text that is not
                ' "_legacy".
                Dim arr_useredit() As String = Nothing

                ' A Nothing result ends the method without a message. NewReg stays True and the
                ' controls are enabled again.
                If Not IsNothing(UserInEdit) Then

                    ' "_legacy" switches to reading the INEDIT column directly. When it is set,
                    ' another user has the document open.
                    If UserInEdit = "_legacy" Then

                        ' After a save branch's reload, Codigo_AutoTextBox holds the CODIGO_AUTO
                        ' of the stored row, so INEDIT is read for the document just saved. A NULL
                        ' INEDIT reads as 0 and lets the document open.
                        If Executa_Query_Retorna_Scalar_Boolean_No_ErrorMsg("SELECT ISNULL(INEDIT,0) AS INEDIT FROM DOCUMENTO_CB WHERE CODIGO_AUTO = '" & Codigo_AutoTextBox.Text.Replace("'", "''") & "'", "", "", False) = True Then
                            BrirobexComponents.MessageBox.Show("Documento aberto por outro utilizador!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' The navigator and tab control are turned back on before leaving.
                            ' NewReg stays True and the row saved above remains in DOCUMENTO_CB.
                            Me.DOCUMENTO_CBBindingNavigator.Enabled = True
                            Me.TabControl1.Enabled = True
                            Exit Sub
                        End If

                    Else

                        arr_useredit = Nothing

                        ' An empty or blank result skips every ownership test, and the document
                        ' opens.
                        If UserInEdit.Trim.Length > 0 Then

                            ' The value is read as user@device. For example, "user@PC1" gives
                            ' "user" in the first part and "PC1" in the second; any further parts
                            ' are ignored.
                            arr_useredit = UserInEdit.Split("@")

                            ' A value without "@" cannot be compared, so the document does not
                            ' open.
                            If arr_useredit.Count < 2 Then
                                ' A value without a device part is refused before any ownership
                                ' test. As on every exit from this edit-state block, the controls
                                ' are re-enabled first.
                                BrirobexComponents.MessageBox.Show("Erro ao obter informações de estado de edição de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Me.DOCUMENTO_CBBindingNavigator.Enabled = True
                                Me.TabControl1.Enabled = True
                                Exit Sub
                            End If

                            If UserInEdit = "_legacy" Then
                                BrirobexComponents.MessageBox.Show("Documento aberto por outro utilizador (versão antiga)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Me.DOCUMENTO_CBBindingNavigator.Enabled = True
                                Me.TabControl1.Enabled = True
                                Exit Sub
                            End If

                            ' A different user in the first part means someone else holds the
                            ' document.
                            If arr_useredit(0) <> Principal.lblUser.Text Then
                                ' The message names the holder from the first part. For example, a
                                ' value of "other@PC1" shows "Documento aberto por outro
                                ' utilizador (other)!".
                                BrirobexComponents.MessageBox.Show("Documento aberto por outro utilizador (" & arr_useredit(0) & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Me.DOCUMENTO_CBBindingNavigator.Enabled = True
                                Me.TabControl1.Enabled = True
                                Exit Sub
                            End If

                            ' The same user on a different device is refused too, so one login
                            ' cannot edit the document on two machines.
                            If arr_useredit(0) = Principal.lblUser.Text And arr_useredit(1) <> Principal.LblDeviceID.Text Then
                                ' And evaluates both sides. Reading arr_useredit(1) cannot fail
                                ' because the Count test above ensured at least two parts. The
                                ' user part already matches here, since a different user has left
                                ' above, so only the device part decides.
                                BrirobexComponents.MessageBox.Show("Documento aberto noutro posto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Me.DOCUMENTO_CBBindingNavigator.Enabled = True
                                Me.TabControl1.Enabled = True
                                Exit Sub
                            End If

                        End If

                    End If

                Else

                    Me.DOCUMENTO_CBBindingNavigator.Enabled = True
                    Me.TabControl1.Enabled = True
                    Exit Sub

                End If

                ' The due date is computed after the save from the number of days of the chosen
                ' payment condition, and is stored for the temporary code in CodigoTextBox2.
                dias = Ver_Prazo_Cond_Pagamento(cboCondPagamento.Text)
                ' dias and CndPagamento are declared outside this method, so the values set here
                ' stay available to other code of the form after the handler returns.
                CndPagamento = cboCondPagamento.Text


                ' The call takes the text of CodigoTextBox2 as it stands after the save and
                ' reload, together with the day count and the condition text read just above.
                Actualiza_Data_Vencimento(CodigoTextBox2.Text, dias, CndPagamento)

                Dim doc As String = lblTipoDoc.Text

                ' NewReg is cleared only after every check and save has passed. An earlier Exit
                ' Sub leaves it True, so the next selection of this tab repeats the new-document
                ' path and requests another temporary code.
                NewReg = False

                ' Only the types with customer checks get the overdue warning, and it is computed
                ' again after the save with the same query as at the start.
                Select Case lblTipoDoc.Text

                    ' Types 33 and 34 are in this list and in the first one but have no save Case.
                    ' For them the opening checks and this warning run with nothing saved in
                    ' between.
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "12", "13", "19", "21", "33", "34", "45"

                        'VERIFICA SE TEM RECIBOS EM ATRASO
                        If Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM DOCUMENTO_CB WHERE Cod_Cliente = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "' AND Liquidado = 0 and tipo_doc in ('1','10','13','45') and EMITIR = 1 AND InvoiceStatus <> 'A' AND DataVencimento <  (select getdate())", "", "Erro ao verificar recibos em atraso!", 0) > 0 Then
                            ' aviso is local and starts empty, so when idioma matches none of the
                            ' five values the toast opens with no text.
                            Dim aviso As String = String.Empty

                            Select Case My.Settings.idioma

                                Case "it-IT"
                                    aviso = "Atenção, este cliente tem recibos em atraso!"
                                Case "fr-FR"
                                    aviso = "Atenção, este cliente tem recibos em atraso!"
                                Case "en-EN"
                                    aviso = "Warning, this customer has overdue bills!"
                                Case "pt-PT"
                                    aviso = "Atenção, este cliente tem recibos em atraso!"
                                Case "es-ES"
                                    aviso = "Atención, este cliente tiene recibos pendientes!"
                            End Select

                            ' The toast is shown with Show rather than ShowDialog, so the method
                            ' does not wait for it and the document stays open.
                            Dim frmToast As New ToastForm(5000, aviso)
                            ' The height is set before Show, so the toast first appears at 150
                            ' pixels tall.
                            frmToast.Height = 150
                            frmToast.Show()
                        End If

                End Select

            End If

        End If

' Both pages reach this point: index 0 directly, and index 1 after the new-document block, or
' straight away when NewReg was already False.
Continue_Process:

        ' Actualiza_Linhas runs on every tab change, not only for new documents.
        Actualiza_Linhas()

        ' For a new document EmitirCheckBox was cleared above, so this branch always runs on the
        ' new-document path.
        If Not EmitirCheckBox.Checked Then

            '### ACTIVATES UNLOCK BUTTON TO REMOVE TAX EXEMPTION FROM DOCUMENT ITEMS
            If Not isDocumentIssued(Codigo_AutoTextBox.Text) Then
                ' This method only ever makes BtnRIsencaoUnlock visible and never hides it, so
                ' once shown it stays visible on later selections handled here.
                BtnRIsencaoUnlock.Visible = True
            End If

            '### VERIFICA RECIBOS DE ADIANTAMENTOS
            If TabControl1.SelectedIndex = 0 Then

                '### CHECK FOR AVAILABLE DOWNPAYMENTS
                AvailableDownPaymentsAlert()
                ' The down-payment list is cleared and hidden on every return to the header tab,
                ' after the availability alert.
                CmbDownPaymentProcess.DataSource = Nothing
                ' Clearing DataSource before hiding the combo means no down-payment list from the
                ' previous selection stays attached to it.
                CmbDownPaymentProcess.Visible = False

                ' Totals are computed only when both the CODIGO_AUTO and the customer code are
                ' non-blank, so an empty document is not totalled.
                If Codigo_AutoTextBox.Text.Trim.Length > 0 And Cod_ClienteTextBox.Text.Trim.Length > 0 Then
                    ' And evaluates both trims. A code made only of spaces counts as blank; for
                    ' example, "   " trims to length 0 and the totals are skipped.
                    Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
                End If

            End If

        End If

        '### CONDICAO SE TABPAGE 2
        If TabControl1.SelectedIndex = 1 Then

            ' With lines in the tree, the controls are not re-enabled here; the
            ' TmrAdvTree1SelectFirstLine timer is started instead. Only an empty tree brings the
            ' navigator and tab control back on this path.
            If AdvTree1.Nodes.Count > 0 Then
                TmrAdvTree1SelectFirstLine.Enabled = True
            Else
                Me.DOCUMENTO_CBBindingNavigator.Enabled = True
                Me.TabControl1.Enabled = True
                ' DoEvents lets the re-enabled controls repaint before the handler returns.
                Application.DoEvents()
            End If

        End If

    End Sub

End Class
