Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.Data
Imports Brirobex.ClassCommon
Imports Brirobex.ClassAT
Imports Brirobex.BrirobexControls
Imports System.Security.Cryptography
Imports Brirobex.PrintEngineControl
Imports Microsoft.Reporting.WinForms
Imports ADODB
Imports QRCoder
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports Brirobex.Model
Imports Brirobex.DxfDraw
Imports System.Web

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the click that voids or deletes the document shown on the form. The steps run in a
    ''' fixed order: licence, attempt log, filter copy onto Principal, user level, single-row
    ''' selection, edit-lock state, confirmation, and then a gate chain that depends on the document
    ''' type. Only when a type's gates all pass does it call Anula_Documento or Apaga_Ordem. The
    ''' document codes always come from CodigoTextBox2 and Codigo_AutoTextBox, never from a grid
    ''' row.
    ''' </summary>
    Private Sub btnDeleteFactura_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteFactura.Click

        ' Verifica_Validade_Licensa returns text that Val turns into a number. Zero or any
        ' positive value counts as expired, and only a negative value lets the handler go on. Val
        ' reads leading digits and gives 0 for text that does not start with a number, so an empty
        ' or non-numeric result also blocks the action. For example, Val("") is 0 and Val("3
        ' dias") is 3, and both are refused, while Val("-12") is -12 and passes.
        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then
            ' This refusal comes before any lock state is read or changed, so the exit has nothing
            ' to release. It also comes before the attempt is logged, so it leaves no log line.
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' This attempt is logged after the licence check but before the level, selection and lock
        ' checks. So refused, cancelled and completed attempts all leave an "Anular Documento"
        ' line, and a completed one adds a second "Documento Anulado" line. The code is logged as
        ' CodigoTextBox2 shows it, even if the selection check rejects the request later.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Anular Documento " & Me.CodigoTextBox2.Text)

        ' Principal is redrawn before its filter fields are set below.
        Call Principal.Refresh()

        ' The year, month and type filters are copied onto Principal before any check, so they
        ' change even when the handler exits early. cboMeses receives the selected index as text:
        ' the first item gives "0", and no selection gives "-1".
        Principal.cboAnos = cboAnos1.Text
        Principal.cboMeses = cboMeses1.SelectedIndex.ToString
        ' The same lblTipoDoc text is matched against the type cases further down. So
        ' Principal.TipoDocumento always holds the type this click deals with, including types
        ' that are later refused or left unchanged.
        Principal.TipoDocumento = lblTipoDoc.Text

        ' An Int32 local starts at 0, so the count begins from zero on every click.
        Dim intLinhasSeleccionadas As Int32
        ' nResult keeps the button pressed in the confirmation box. It is read only once, in the
        ' Yes test, and nothing after that test uses it.
        Dim nResult As Int32
        ' Only the first character of the level text is compared with the numbers 1, 2 and 3, so a
        ' level of "2" and a level of "21" both count as 2. The text must hold at least one
        ' character, because Substring(0, 1) throws ArgumentOutOfRangeException on an empty
        ' string. Levels 1 and 2 may void or delete, level 3 gets a refusal message, and any other
        ' level does nothing.
        Select Case Principal.User_Level.Text.Substring(0, 1)
            ' Levels 1 and 2 run one shared branch, and nothing inside it tells the two levels
            ' apart.
            Case 1, 2

                ' verifica se tem mais que uma linha seleccionada
                For intCounter As Integer = 0 To DOCUMENTO_CBDataGridView.RowCount - 1
                    ' The test only checks that exactly one row is selected. It never reads which
                    ' row that is, and the codes used later come from the form's text boxes.
                    If DOCUMENTO_CBDataGridView.Rows(intCounter).Selected() Then
                        ' With rows 2 and 5 selected, the count ends at 2 and the request is
                        ' refused below. With only row 4 selected, it ends at 1 and the flow goes
                        ' on.
                        intLinhasSeleccionadas = intLinhasSeleccionadas + 1
                    End If
                Next

                ' No selection and more than one selection are refused with the same text. Only
                ' es-ES has its own wording, and it-IT, fr-FR and en-EN all show the Portuguese
                ' text.
                If intLinhasSeleccionadas = 0 Or intLinhasSeleccionadas > 1 Then
                    ' msg is set only for these five setting values. Any other value of
                    ' My.Settings.idioma leaves msg holding whatever text it had before this
                    ' Select Case.
                    Select Case My.Settings.idioma
                        Case "it-IT"
                            msg = "Seleccione apenas uma linha."
                        Case "fr-FR"
                            msg = "Seleccione apenas uma linha."
                        Case "en-EN"
                            msg = "Seleccione apenas uma linha."
                        Case "pt-PT"
                            msg = "Seleccione apenas uma linha."
                        Case "es-ES"
                            msg = "Seleccione sólo una linea."
                    End Select
                    ' Nothing has been locked or changed at this point, so leaving here needs no
                    ' release.
                    BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' lockStatus holds the text InEditCheck returns. Every branch of the lock test
                ' below is chosen from this one value.
                Dim lockStatus As String
                ' InEditCheck(True) decides how the edit state is read. Nothing stops the handler
                ' without any message. "_legacy" means the INEDIT flag on DOCUMENTO_CB is read
                ' instead. A blank string skips the owner checks. Any other value is parsed as
                ' owner@device.
                lockStatus = InEditCheck(True)
                ' This exit does not call InEditUnlock, and neither does any other refusal before
                ' the confirmation box. Calls to InEditUnlock start only after the confirmation.
                If IsNothing(lockStatus) Then Exit Sub

                ' "_legacy" is matched as a whole string. A value that only contains it, such as
                ' "x_legacy", goes to the owner@device branch instead. It has no "@" there, so it
                ' is refused as an unreadable status.
                If lockStatus = "_legacy" Then
                    ' ISNULL turns a missing INEDIT value into 0, so a row with no flag counts as
                    ' free. Single quotes in the code are doubled to keep it inside the SQL
                    ' literal, so a code such as AB'12 is sent as 'AB''12'. A True result means
                    ' the document is marked as open for editing, and the handler stops before the
                    ' confirmation.
                    If Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_Boolean_No_ErrorMsg("SELECT ISNULL(INEDIT,0) AS INEDIT FROM DOCUMENTO_CB WHERE CODIGO = '" & CodigoTextBox2.Text.Replace("'", "''") & "'", "", "", False) = True Then
                        ' Only a True result stops here. Any other result moves on to the
                        ' confirmation box with no owner check.
                        BrirobexComponents.MessageBox.Show("Documento aberto por outro utilizador, não pode ser apagado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                Else

                    ' documentStatus stays Nothing when the status is blank. It is read only
                    ' inside the non-blank block below, so the blank path never touches it.
                    Dim documentStatus() As String = Nothing

                    ' A blank status skips every owner and device check and goes straight to the
                    ' confirmation.
                    If lockStatus.Trim().Length > 0 Then

                        ' The status is split on "@". The first part is the user holding the
                        ' document and the second is the device. For "user1@POSTO3" the parts are
                        ' "user1" and "POSTO3". Any parts after the second are ignored.
                        documentStatus = lockStatus.Split(New Char() {"@"c})

                        ' A status with no "@" gives a single part, which cannot be matched to a
                        ' user and a device, so the request is refused.
                        If documentStatus.Count() < 2 Then
                            ' A status of "user1@" still passes this test. It splits into "user1"
                            ' and an empty device part, and that empty part must then equal
                            ' LblDeviceID.Text to pass the device test.
                            BrirobexComponents.MessageBox.Show("Erro ao obter informações de estado de edição de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                        If lockStatus = "_legacy" Then
                            BrirobexComponents.MessageBox.Show("Documento aberto por outro utilizador (versão antiga)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                        ' The holder must be the same text as lblUser. A document held by anyone
                        ' else is refused, and the message names the holder.
                        If documentStatus(0) <> Principal.lblUser.Text Then
                            ' Suppose the status is "user2@POSTO3" and user1 is logged in. The
                            ' first part differs from lblUser, so the message reads "Documento
                            ' aberto por outro utilizador (user2)!".
                            BrirobexComponents.MessageBox.Show("Documento aberto por outro utilizador (" & documentStatus(0) & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                        ' The same user working on another device is still refused. The document
                        ' may be voided only from the device whose id matches LblDeviceID.
                        If documentStatus(0) = Principal.lblUser.Text And documentStatus(1) <> Principal.LblDeviceID.Text Then
                            ' Suppose the status is "user1@POSTO3", user1 is logged in and the
                            ' device id is POSTO1. The user test passes and this test refuses. And
                            ' evaluates both sides, which works here because the count test above
                            ' makes sure documentStatus(1) exists.
                            BrirobexComponents.MessageBox.Show("Documento aberto noutro posto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Exit Sub
                        End If

                    End If

                End If

                ' The confirmation wording follows the same five-setting pattern, and only es-ES
                ' gets its own Spanish text.
                Select Case My.Settings.idioma
                    Case "it-IT"
                        msg = "Tem a certeza que deseja anular o documento seleccionado?"
                    Case "fr-FR"
                        msg = "Tem a certeza que deseja anular o documento seleccionado?"
                    Case "en-EN"
                        msg = "Tem a certeza que deseja anular o documento seleccionado?"
                    Case "pt-PT"
                        msg = "Tem a certeza que deseja anular o documento seleccionado?"
                    Case "es-ES"
                        msg = "Está seguro de que desea cancelar el documento seleccionado?"
                End Select
                ' Only Yes goes on. Any other answer reaches the Else near the end, which releases
                ' the lock and exits with nothing changed.
                nResult = BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' From this test on, every way out of the handler calls InEditUnlock. It is called
                ' either before a refusal message, after a cancelled code dialog, or after the
                ' action and its log line.
                If nResult = Windows.Forms.DialogResult.Yes Then

                    ' The type is matched on the text of lblTipoDoc as a string, so "01" or " 1"
                    ' match no case. Each type runs its own chain of payment, export and
                    ' security-code gates before it acts. Any type not listed falls to Case Else,
                    ' and nothing is voided or deleted.
                    Select Case lblTipoDoc.Text
                        ' Type 1 reads the document model first and refuses down-payment invoices.
                        ' It then refuses paid, part-paid and exported invoices, asks for the
                        ' security code, and finally voids or deletes depending on the issued
                        ' test.
                        Case "1"

                            ' The model must load before any other check. If the read fails, the
                            ' lock is released and nothing changes.
                            Dim docModel As New DocumentoCbTable(_modelContext, Nothing, CodigoTextBox2.Text)
                            ' Refresh is tested only for a False result. The read comes before the
                            ' payment queries, so a model that fails to load stops the request
                            ' even when nothing has been paid.
                            If Not docModel.Refresh Then
                                ' The lock is released before the warning box opens, so the
                                ' document is free again while the user is still reading. Every
                                ' refusal after the confirmation keeps this order: unlock first,
                                ' message second.
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show("Erro ao ler corpo do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                            ' A document linked to a down-payment header is refused outright, and
                            ' the message sends the user to a credit note. This test comes before
                            ' the payment queries, so such an invoice is refused even when nothing
                            ' on it has been paid. Nothing here means the document has no link.
                            If Not IsNothing(docModel.DownPaymentHeaderID) Then
                                ' DownPaymentHeaderID is only tested against Nothing. Its actual
                                ' value plays no part in the decision.
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show("A fatura é parte integrante de um processo de adiantamento. A anulação da mesma deverá passar pela criação de uma nota de crédito!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                            ' Both payment queries run before either result is tested. The tests
                            ' then run in this order: a fully paid document (Verifica_Recibo_Pago
                            ' True) is refused in the Else at the end, then any paid down payment
                            ' (Sub_Recibo_Pago above 0) is refused, and only after that is the
                            ' export count looked at. A count of 0 lets the flow go on.
                            Dim boolRecibo_Pago As Boolean = Verifica_Recibo_Pago(CodigoTextBox2.Text)
                            ' Only whether this count is above zero matters. So one paid down
                            ' payment and seven paid down payments are refused in the same way.
                            Dim Sub_Recibo_Pago As Int32 = Verifica_Sub_Recibo_Pago(CodigoTextBox2.Text)
                            If boolRecibo_Pago = False Then
                                If Sub_Recibo_Pago > 0 Then         '// se tem adiantamentos pagos
                                    ' es-ES is the only setting with its own text here. en-EN
                                    ' still shows the Portuguese sentence.
                                    Select Case My.Settings.idioma
                                        Case "it-IT"
                                            msg = "Esta factura já tem adiantamentos pagos, não pode ser anulada!"
                                        Case "fr-FR"
                                            msg = "Esta factura já tem adiantamentos pagos, não pode ser anulada!"
                                        Case "en-EN"
                                            msg = "Esta factura já tem adiantamentos pagos, não pode ser anulada!"
                                        Case "pt-PT"
                                            msg = "Esta factura já tem adiantamentos pagos, não pode ser anulada!"
                                        Case "es-ES"
                                            msg = "Esta factura ya cuenta con avances pagos, no pode ser cancelada!"
                                    End Select
                                    InEditUnlock()
                                    BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' Any FAC export count above zero blocks the action. Type 14
                                    ' uses the same FAC count.
                                    If Verifica_FAC_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                        Select Case My.Settings.idioma
                                            Case "it-IT"
                                                msg = "Esta factura já foi exportada, não pode ser anulada!"
                                            Case "fr-FR"
                                                msg = "Esta factura já foi exportada, não pode ser anulada!"
                                            Case "en-EN"
                                                msg = "Esta factura já foi exportada, não pode ser anulada!"
                                            Case "pt-PT"
                                                msg = "Esta factura já foi exportada, não pode ser anulada!"
                                            Case "es-ES"
                                                msg = "Esta factura ya ha sido exportada, no se puede eliminar!"
                                        End Select
                                        InEditUnlock()
                                        BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Sub
                                    ElseIf Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                        ' The issued test reads Codigo_AutoTextBox, while
                                        ' Anula_Documento is given CodigoTextBox2. An issued
                                        ' document goes through Anula_Documento and any other goes
                                        ' through Apaga_Ordem, which takes both codes. Both paths
                                        ' write the same "Documento Anulado" log line, so the log
                                        ' does not tell a void from a delete.
                                        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                            ' Anula_Documento receives only the CodigoTextBox2
                                            ' code. On this path, Codigo_AutoTextBox is used for
                                            ' nothing but the issued test.
                                            Anula_Documento(CodigoTextBox2.Text)
                                            ' The success line is written only after the call
                                            ' returns, so an exception from Anula_Documento leaves
                                            ' only the earlier attempt line.
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            ' Apaga_Ordem takes both codes, CodigoTextBox2 first
                                            ' and Codigo_AutoTextBox second. Swapping them would
                                            ' pass each code in the other's place.
                                            Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        End If
                                    Else
                                        ' A new dialog is built on each click, so nothing from an
                                        ' earlier code prompt carries over.
                                        Dim myPWD As OptionPWD
                                        ' The dialog is keyed by "DeleteDoc", the same option read
                                        ' just above. This handler reads only its DialogResult.
                                        myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                        ' The typed code is never read here. Only the dialog
                                        ' result decides, and OK leads to the same void-or-delete
                                        ' choice as the branch above.
                                        If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                            ' The issued test repeats the branch above. Whether a
                                            ' code was asked for never changes the choice between
                                            ' void and delete, because only Codigo_AutoTextBox
                                            ' decides it.
                                            If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                                Anula_Documento(CodigoTextBox2.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            Else
                                                Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            End If
                                        Else
                                            ' Cancelling the code dialog releases the lock and
                                            ' leaves the document as it was.
                                            InEditUnlock()
                                            Exit Sub
                                        End If
                                        ' The dialog is disposed only once the chosen action and
                                        ' its log line have run.
                                        myPWD.Dispose()
                                    End If
                                End If
                                ' Type 1 has no Exit Sub after the action. Once the lock is
                                ' released here, it runs on to the end of the handler.
                                InEditUnlock()
                            Else
                                ' This is reached only when Verifica_Recibo_Pago returned True. A
                                ' paid invoice is refused before its down payments or export state
                                ' are looked at.
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Esta factura já foi paga, não pode ser anulada!"
                                    Case "fr-FR"
                                        msg = "Esta factura já foi paga, não pode ser anulada!"
                                    Case "en-EN"
                                        msg = "Esta factura já foi paga, não pode ser anulada!"
                                    Case "pt-PT"
                                        msg = "Esta factura já foi paga, não pode ser anulada!"
                                    Case "es-ES"
                                        msg = "Esta factura se ha pagado ya, no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                        ' Type 2 only releases the lock, so a confirmed request for it changes
                        ' nothing and shows no message.
                        Case "2"
                            ' Control leaves the type Select Case here, skips the Else of the
                            ' confirmation test, and reaches the end of the handler. Only the
                            ' attempt line is logged.
                            InEditUnlock()
                        ' Type 3 checks only the OPA export count and then the security code.
                        ' There is no payment gate and no issued test, so the document always goes
                        ' through Anula_Documento and never through Apaga_Ordem.
                        Case "3"
                            ' Verifica_OPA_Exportada is given the CodigoTextBox2 code, and its
                            ' result is compared with zero. A result of 2 refuses the request,
                            ' while 0 moves on to the code check.
                            If Verifica_OPA_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        ' Here en-EN gets its own English sentence, which the type
                                        ' 1 invoice messages do not have.
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                ' The release comes before the warning, as in every other refusal
                                ' after the confirmation.
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                ' This is the same DeleteDoc test as in type 1. A match skips the
                                ' dialog and voids at once.
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Type 3 never calls isDocumentIssued, so Codigo_AutoTextBox
                                    ' plays no part in it.
                                    Anula_Documento(CodigoTextBox2.Text)
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' OK on the code dialog leads to the same void and log
                                        ' line as the branch above.
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' Cancelling the dialog releases the lock and leaves the
                                        ' handler, so neither the void nor its "Documento Anulado"
                                        ' line happens.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' Type 3 leaves right after this release, while type 1 runs on to
                                ' the end of the handler.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 4 follows the same steps as type 3, using the OPM export count, and
                        ' always voids.
                        Case "4"
                            ' The OPM count takes the place of type 3's OPA count. Every step
                            ' after it is the same as in type 3.
                            If Verifica_OPM_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        ' en-EN shows the English export sentence, and it-IT and
                                        ' fr-FR show the Portuguese one.
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                ' If the stored DeleteDoc option matches the encrypted fixed text,
                                ' the void runs with no dialog.
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Type 4 has no issued test, so this call is the only action
                                    ' type 4 can take.
                                    Anula_Documento(CodigoTextBox2.Text)
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' The dialog path voids through the same call. The log
                                        ' line is written only after Anula_Documento returns.
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' On cancel, the lock is released and the handler stops
                                        ' before any change.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' Both the no-code path and the dialog-OK path come here to
                                ' release the lock and leave.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 5 follows the same steps as type 3, using the OPNC export count,
                        ' and always voids.
                        Case "5"
                            ' The OPNC count decides the export refusal for type 5. Any result
                            ' above zero stops the request before the code check.
                            If Verifica_OPNC_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Type 5 voids with the CodigoTextBox2 code alone, just as
                                    ' types 3 and 4 do.
                                    Anula_Documento(CodigoTextBox2.Text)
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' Once the dialog returns OK, the void and its log line
                                        ' run in that order.
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' Cancel leaves the type 5 document as it was and releases
                                        ' its lock.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' The release here covers both the no-code path and the dialog
                                ' path.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 6 follows the same steps as type 3, using the OPMT export count,
                        ' and always voids.
                        Case "6"
                            ' Type 6 reads the OPMT count, and each later step matches type 3.
                            If Verifica_OPMT_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Type 6 has no issued test, so the void is its only action.
                                    Anula_Documento(CodigoTextBox2.Text)
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' OK on the code dialog gives the same void and log line
                                        ' as the branch above.
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' Cancelling the code prompt releases the lock, and
                                        ' nothing is voided.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' The lock is released once, after whichever branch ran, and the
                                ' handler then ends.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 7 checks the GRM export count, then the security code, and then
                        ' chooses between void and delete with the issued test. Type 16 reads the
                        ' same GRM count but always voids.
                        Case "7"
                            ' Type 7 reads the GRM count, the same count type 16 reads. Any result
                            ' above zero refuses the request before the code check.
                            If Verifica_GRM_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' The issued test reads Codigo_AutoTextBox. True voids through
                                    ' Anula_Documento, and False deletes through Apaga_Ordem.
                                    If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' A type 7 document that is not issued is deleted with
                                        ' both codes, and the log line still says "Documento
                                        ' Anulado".
                                        Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    End If
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' The dialog path makes the same issued test, so the code
                                        ' prompt does not change which action runs.
                                        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            ' On the dialog path, a document that is not issued
                                            ' goes through Apaga_Ordem, as in the branch above.
                                            Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        End If
                                    Else
                                        ' Cancel releases the lock before leaving, and the type 7
                                        ' document stays as it was.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' Both the no-code path and the dialog path release the lock here
                                ' and leave.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 8 checks the GT export count and then chooses void or delete with
                        ' the issued test. Type 22 reads the same GT count but always voids.
                        Case "8"
                            ' Type 8 reads the GT count, which type 22 also reads. Any result
                            ' above zero blocks the request.
                            If Verifica_GT_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Codigo_AutoTextBox decides the action. An issued document is
                                    ' voided, and any other document is deleted.
                                    If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' Apaga_Ordem is given both codes, in the same order as in
                                        ' every other delete path.
                                        Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    End If
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' The code-dialog path makes the same void-or-delete
                                        ' choice.
                                        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        End If
                                    Else
                                        ' Cancel on the code dialog releases the lock and stops
                                        ' before any change.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' The release is shared by both paths, and type 8 then leaves the
                                ' handler.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 9 checks the GTO export count, then the security code, and then the
                        ' issued test.
                        Case "9"
                            ' Type 9 reads the GTO count. No other type in this handler reads it.
                            If Verifica_GTO_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' The issued test picks the action, as it does for types 7 and
                                    ' 8.
                                    If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' When the document is not issued, Apaga_Ordem deletes it,
                                        ' and the log line still reads "Documento Anulado".
                                        Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    End If
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' The dialog path repeats the issued test, so both paths
                                        ' take the same action for the same document.
                                        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        End If
                                    Else
                                        ' Cancelling the prompt releases the lock, and the type 9
                                        ' document is left unchanged.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' This release serves both branches before the exit.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 10 refuses a settled document first, then one with paid down
                        ' payments, then one whose NTD export count is above zero. Only then does
                        ' it ask for the code and choose void or delete. Type 17 reads the same
                        ' NTD count but always voids.
                        Case "10"
                            ' Both payment queries run first, even when the first result alone
                            ' would already refuse the request.
                            Dim boolRecibo_Pago As Boolean = Verifica_Recibo_Pago(CodigoTextBox2.Text)
                            Dim Sub_Recibo_Pago As Int32 = Verifica_Sub_Recibo_Pago(CodigoTextBox2.Text)
                            If boolRecibo_Pago = False Then
                                If Sub_Recibo_Pago > 0 Then         '// se tem adiantamentos pagos
                                    ' This refusal uses fixed Portuguese text with no language
                                    ' choice, although the export message below does follow the
                                    ' setting.
                                    InEditUnlock()
                                    BrirobexComponents.MessageBox.Show("Este documento já tem adiantamentos pagos, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' Type 10 reads the NTD count, the same count type 17 reads.
                                    ' It is checked only after both payment tests pass.
                                    If Verifica_NTD_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                        Select Case My.Settings.idioma
                                            Case "it-IT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "fr-FR"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "en-EN"
                                                msg = "This document has been exported, cannot be deleted!"
                                            Case "pt-PT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "es-ES"
                                                msg = "Este documento ha sido exportado no se puede eliminar!"
                                        End Select
                                        InEditUnlock()
                                        BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Sub
                                    Else
                                        ' The DeleteDoc comparison is the same as in every other
                                        ' type. A match skips the dialog.
                                        If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                            ' Type 10 chooses between void and delete with the
                                            ' issued test, while type 17 always voids.
                                            If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                                Anula_Documento(CodigoTextBox2.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            Else
                                                ' A type 10 document that is not issued is deleted
                                                ' through Apaga_Ordem with both codes.
                                                Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            End If
                                        Else
                                            Dim myPWD As OptionPWD
                                            myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                            If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                                ' The dialog path repeats the same issued test.
                                                If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                                    Anula_Documento(CodigoTextBox2.Text)
                                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                                Else
                                                    Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                                End If
                                            Else
                                                ' Cancel releases the lock and leaves before any
                                                ' action.
                                                InEditUnlock()
                                                Exit Sub
                                            End If
                                            myPWD.Dispose()
                                        End If
                                        ' The release and the exit are shared by both paths of
                                        ' type 10.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                End If
                            Else
                                ' This is reached only when Verifica_Recibo_Pago returned True.
                                ' The message says "liquidado" and is not translated.
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show("Este documento já foi liquidado, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If
                        ' Type 11 loads the model as type 1 does, but only the success of the read
                        ' is tested here, and no field of docModel decides anything. After that it
                        ' runs the payment gate, the NTC export check and the issued test. Type 18
                        ' reads the same NTC count but always voids.
                        Case "11"
                            ' The model is built with the same arguments as in type 1, keyed by
                            ' CodigoTextBox2.
                            Dim docModel As New DocumentoCbTable(_modelContext, Nothing, CodigoTextBox2.Text)
                            ' A failed read releases the lock and stops the request before any
                            ' payment query runs.
                            If Not docModel.Refresh Then
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show("Erro ao ler corpo do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                            ' The payment queries run only after the model has loaded, so a read
                            ' failure never reaches them.
                            Dim boolRecibo_Pago As Boolean = Verifica_Recibo_Pago(CodigoTextBox2.Text)
                            Dim Sub_Recibo_Pago As Int32 = Verifica_Sub_Recibo_Pago(CodigoTextBox2.Text)
                            If boolRecibo_Pago = False Then
                                If Sub_Recibo_Pago > 0 Then         '// se tem adiantamentos pagos
                                    InEditUnlock()
                                    ' This fixed Portuguese text matches the one in type 10 and
                                    ' does not follow the language setting.
                                    BrirobexComponents.MessageBox.Show("Este documento já tem adiantamentos pagos, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' Type 11 reads the NTC count, the same count type 18 reads. A
                                    ' result above zero refuses the request.
                                    If Verifica_NTC_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                        Select Case My.Settings.idioma
                                            Case "it-IT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "fr-FR"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "en-EN"
                                                msg = "This document has been exported, cannot be deleted!"
                                            Case "pt-PT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "es-ES"
                                                msg = "Este documento ha sido exportado no se puede eliminar!"
                                        End Select
                                        InEditUnlock()
                                        BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Sub
                                    Else
                                        ' A match of the stored DeleteDoc option skips the code
                                        ' dialog for type 11.
                                        If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                            ' The issued test on Codigo_AutoTextBox chooses
                                            ' between void and delete.
                                            If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                                Anula_Documento(CodigoTextBox2.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            Else
                                                ' When the document is not issued, it is deleted
                                                ' with both codes.
                                                Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            End If
                                        Else
                                            Dim myPWD As OptionPWD
                                            myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                            If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                                ' The dialog path makes the same choice as the
                                                ' branch above.
                                                If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                                    Anula_Documento(CodigoTextBox2.Text)
                                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                                Else
                                                    Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                                End If
                                            Else
                                                ' Cancel leaves the type 11 document unchanged and
                                                ' releases its lock.
                                                InEditUnlock()
                                                Exit Sub
                                            End If
                                            myPWD.Dispose()
                                        End If
                                        ' Both paths release the lock here before leaving.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                End If
                            Else
                                ' A settled type 11 document is refused. Only es-ES changes the
                                ' wording, and even that text is Portuguese.
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi liquidado, não pode ser anulado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi liquidado, não pode ser anulado!"
                                    Case "en-EN"
                                        msg = "Este documento já foi liquidado, não pode ser anulado!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi liquidado, não pode ser anulado!"
                                    Case "es-ES"
                                        msg = "Este documento já foi pago, não pode ser anulado!"
                                End Select
                                ' Settled type 11 documents are refused with the lock already
                                ' released.
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If
                        ' Type 12 checks the ORC export count, then the security code, and then
                        ' the issued test. It has no payment gate.
                        Case "12"
                            ' Type 12 reads the ORC count. No payment query runs for this type.
                            If Verifica_ORC_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Type 12 uses the issued test to choose between void and
                                    ' delete.
                                    If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' Apaga_Ordem handles a type 12 document that is not
                                        ' issued.
                                        Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    End If
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' The code-dialog path reaches the same issued test.
                                        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        End If
                                    Else
                                        ' Cancelling the code prompt releases the lock without
                                        ' changing the document.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' The shared release ends type 12.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 13 checks the VND export count and then the issued test, with no
                        ' payment gate. Type 24 reads the same VND count but adds the payment gate
                        ' and always voids.
                        Case "13"
                            ' Type 13 reads the VND count, the same count type 24 reads. It is the
                            ' only gate type 13 has before the code check.
                            If Verifica_VND_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' The issued test chooses the action for type 13.
                                    If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' A type 13 document that is not issued is deleted with
                                        ' both codes.
                                        Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    End If
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' After OK on the dialog, the same issued test decides the
                                        ' action.
                                        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        End If
                                    Else
                                        ' On cancel, the lock is released and type 13 stops.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' This release is reached after either path's action and log line.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 14 runs the same chain as type 1, without the model read and the
                        ' down-payment header test. Its messages are fixed Portuguese text
                        ' whatever the language setting is.
                        Case "14"
                            ' Type 14 goes straight to the payment queries, with no model read
                            ' before them.
                            Dim boolRecibo_Pago As Boolean = Verifica_Recibo_Pago(CodigoTextBox2.Text)
                            Dim Sub_Recibo_Pago As Int32 = Verifica_Sub_Recibo_Pago(CodigoTextBox2.Text)
                            If boolRecibo_Pago = False Then
                                If Sub_Recibo_Pago > 0 Then         '// se tem adiantamentos pagos
                                    InEditUnlock()
                                    ' Here the text says "apagada", while type 1's down-payment
                                    ' message says "anulada".
                                    BrirobexComponents.MessageBox.Show("Esta factura já tem adiantamentos pagos, não pode ser apagada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' Type 14 shares the FAC export count with type 1, so an
                                    ' invoice exported under either type is refused under both.
                                    If Verifica_FAC_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                        InEditUnlock()
                                        ' This refusal is fixed Portuguese text, whatever the
                                        ' language setting is.
                                        BrirobexComponents.MessageBox.Show("Esta factura já foi exportada, não pode ser apagada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Sub
                                    Else
                                        ' After the payment and export gates, the DeleteDoc test
                                        ' decides whether a code is asked for.
                                        If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                            ' Type 14 uses the issued test, as type 1 does.
                                            If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                                Anula_Documento(CodigoTextBox2.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            Else
                                                ' A type 14 document that is not issued is deleted
                                                ' through Apaga_Ordem.
                                                Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            End If
                                        Else
                                            Dim myPWD As OptionPWD
                                            myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                            If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                                ' The dialog path makes the same void-or-delete
                                                ' choice.
                                                If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                                    Anula_Documento(CodigoTextBox2.Text)
                                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                                Else
                                                    Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                                End If
                                            Else
                                                ' Cancel releases the lock and leaves the invoice
                                                ' unchanged.
                                                InEditUnlock()
                                                Exit Sub
                                            End If
                                            myPWD.Dispose()
                                        End If
                                        ' Unlike type 1, type 14 leaves right after this release.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                End If
                            Else
                                InEditUnlock()
                                ' The paid refusal for type 14 is fixed text and says "apagada",
                                ' while type 1's paid message follows the setting.
                                BrirobexComponents.MessageBox.Show("Esta factura já foi paga, não pode ser apagada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If
                        ' Type 15 has no payment or export check. After the confirmation, only the
                        ' security code stands between the request and the void or delete.
                        Case "15"
                            ' Once the confirmation has passed, this test on the stored DeleteDoc
                            ' option is the only thing between the request and the action for type
                            ' 15.
                            If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                ' The issued test on Codigo_AutoTextBox chooses between void and
                                ' delete.
                                If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                    Anula_Documento(CodigoTextBox2.Text)
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                Else
                                    ' A type 15 document that is not issued is deleted with both
                                    ' codes.
                                    Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                End If
                            Else
                                Dim myPWD As OptionPWD
                                myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                ' OK on the code dialog leads to the same issued test.
                                If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                    ' The action depends only on Codigo_AutoTextBox, as in the
                                    ' branch above.
                                    If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    End If
                                Else
                                    ' Cancel releases the lock, so a type 15 document changes only
                                    ' when a code is accepted or not needed.
                                    InEditUnlock()
                                    Exit Sub
                                End If
                                myPWD.Dispose()
                            End If
                            ' This release serves both branches, and type 15 then leaves.
                            InEditUnlock()
                            Exit Sub
                        ' Type 16 reads the GRM export count as type 7 does, but it skips the
                        ' issued test and always voids.
                        Case "16"
                            ' Type 16 reads the same GRM count as type 7, so a document exported
                            ' under either type is refused under both.
                            If Verifica_GRM_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Type 16 has no issued test, so this void is its only action.
                                    Anula_Documento(CodigoTextBox2.Text)
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' The dialog path voids through the same call.
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' Cancelling the code prompt releases the lock and makes
                                        ' no change.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' Both paths end type 16 here.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 17 runs the payment gate and the NTD export check as type 10 does,
                        ' but always voids instead of using the issued test.
                        Case "17"
                            ' Type 17 runs the same pair of payment queries as type 10, both
                            ' before either result is tested.
                            Dim boolRecibo_Pago As Boolean = Verifica_Recibo_Pago(CodigoTextBox2.Text)
                            Dim Sub_Recibo_Pago As Int32 = Verifica_Sub_Recibo_Pago(CodigoTextBox2.Text)
                            If boolRecibo_Pago = False Then
                                If Sub_Recibo_Pago > 0 Then         '// se tem adiantamentos pagos
                                    InEditUnlock()
                                    ' The down-payment refusal is fixed Portuguese text and
                                    ' matches type 10's.
                                    BrirobexComponents.MessageBox.Show("Este documento já tem adiantamentos pagos, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' The NTD count is shared with type 10. Any result above zero
                                    ' refuses the request.
                                    If Verifica_NTD_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                        Select Case My.Settings.idioma
                                            Case "it-IT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "fr-FR"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "en-EN"
                                                msg = "This document has been exported, cannot be deleted!"
                                            Case "pt-PT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "es-ES"
                                                msg = "Este documento ha sido exportado no se puede eliminar!"
                                        End Select
                                        InEditUnlock()
                                        BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Sub
                                    Else
                                        If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                            ' Type 17 always voids. There is no issued test and no
                                            ' Apaga_Ordem call.
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            Dim myPWD As OptionPWD
                                            myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                            If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                                ' OK on the dialog gives the same void.
                                                Anula_Documento(CodigoTextBox2.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            Else
                                                ' Cancel releases the lock and leaves the type 17
                                                ' document unchanged.
                                                InEditUnlock()
                                                Exit Sub
                                            End If
                                            myPWD.Dispose()
                                        End If
                                        ' The shared release ends type 17.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                End If
                            Else
                                InEditUnlock()
                                ' A settled type 17 document gets the same fixed "liquidado" text
                                ' as type 10.
                                BrirobexComponents.MessageBox.Show("Este documento já foi liquidado, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If
                        ' Type 18 runs the payment gate and the NTC export check as type 11 does,
                        ' with no model read, and always voids.
                        Case "18"
                            ' Type 18 reads payments with no model read before it, unlike type 11.
                            Dim boolRecibo_Pago As Boolean = Verifica_Recibo_Pago(CodigoTextBox2.Text)
                            Dim Sub_Recibo_Pago As Int32 = Verifica_Sub_Recibo_Pago(CodigoTextBox2.Text)
                            If boolRecibo_Pago = False Then
                                If Sub_Recibo_Pago > 0 Then         '// se tem adiantamentos pagos
                                    InEditUnlock()
                                    ' This fixed text is the same down-payment refusal used by
                                    ' types 10, 11 and 17.
                                    BrirobexComponents.MessageBox.Show("Este documento já tem adiantamentos pagos, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' The NTC count is shared with type 11.
                                    If Verifica_NTC_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                        Select Case My.Settings.idioma
                                            Case "it-IT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "fr-FR"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "en-EN"
                                                msg = "This document has been exported, cannot be deleted!"
                                            Case "pt-PT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "es-ES"
                                                msg = "Este documento ha sido exportado no se puede eliminar!"
                                        End Select
                                        InEditUnlock()
                                        BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Sub
                                    Else
                                        If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                            ' Type 18 always voids with the CodigoTextBox2 code.
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            Dim myPWD As OptionPWD
                                            myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                            If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                                ' The dialog path voids in the same way.
                                                Anula_Documento(CodigoTextBox2.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            Else
                                                ' Cancel releases the lock, and the type 18 document
                                                ' stays as it was.
                                                InEditUnlock()
                                                Exit Sub
                                            End If
                                            myPWD.Dispose()
                                        End If
                                        ' Both paths release the lock here before the exit.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                End If
                            Else
                                InEditUnlock()
                                ' A settled type 18 document is refused with fixed Portuguese
                                ' text.
                                BrirobexComponents.MessageBox.Show("Este documento já foi liquidado, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If
                        ' Type 19 checks the DEV export count, then the security code, and then
                        ' the issued test.
                        Case "19"
                            ' Type 19 reads the DEV count, the same count type 20 reads.
                            If Verifica_DEV_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Type 19 uses the issued test to choose between void and
                                    ' delete.
                                    If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' When the document is not issued, it is deleted with both
                                        ' codes.
                                        Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    End If
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' The code-dialog path repeats the issued test.
                                        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        End If
                                    Else
                                        ' Cancel releases the lock without any change.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' This shared release ends type 19.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 20 repeats type 19 step for step, on the same DEV count.
                        Case "20"
                            ' Type 20 uses the same DEV count as type 19, so an export under
                            ' either type blocks both.
                            If Verifica_DEV_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' The issued test chooses the action for type 20.
                                    If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' Apaga_Ordem handles a type 20 document that is not
                                        ' issued.
                                        Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    End If
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' After OK on the dialog, the same issued test decides.
                                        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        End If
                                    Else
                                        ' Cancel on the code dialog leaves the type 20 document
                                        ' unchanged.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' Both paths end here after the release.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 21 checks only the EMP export count and the security code, and
                        ' always voids.
                        Case "21"
                            ' Type 21 reads the EMP count. No other type in this handler reads it.
                            If Verifica_EMP_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Type 21 has no issued test, so it always voids.
                                    Anula_Documento(CodigoTextBox2.Text)
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' The dialog path voids through the same call and writes
                                        ' the same log line.
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' Cancel releases the lock and stops.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' The release is shared by both branches of type 21.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 22 reads the GT export count as type 8 does, but always voids.
                        Case "22"
                            ' Type 22 uses type 8's GT count.
                            If Verifica_GT_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Unlike type 8, type 22 never deletes and always voids.
                                    Anula_Documento(CodigoTextBox2.Text)
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' OK on the code dialog gives the same void.
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' Cancelling the prompt releases the lock and makes no
                                        ' change.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' Both paths of type 22 end with this release.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 23 checks only the ENC export count and the security code, and
                        ' always voids.
                        Case "23"
                            ' Type 23 reads the ENC count. No other type in this handler reads it.
                            If Verifica_ENC_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Type 23 always voids with the CodigoTextBox2 code.
                                    Anula_Documento(CodigoTextBox2.Text)
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' The dialog path voids in the same way.
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' Cancel releases the lock, and the type 23 document stays
                                        ' as it was.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' The shared release ends type 23.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 24 refuses a settled document, then one with paid down payments,
                        ' then one whose VND export count is above zero. It always voids.
                        Case "24"
                            ' Type 24 runs both payment queries before testing either result, as
                            ' types 10 and 17 do.
                            Dim boolRecibo_Pago As Boolean = Verifica_Recibo_Pago(CodigoTextBox2.Text)
                            Dim Sub_Recibo_Pago As Int32 = Verifica_Sub_Recibo_Pago(CodigoTextBox2.Text)
                            If boolRecibo_Pago = False Then
                                If Sub_Recibo_Pago > 0 Then         '// se tem adiantamentos pagos
                                    InEditUnlock()
                                    ' The down-payment refusal is fixed Portuguese text, as in
                                    ' types 10 and 17.
                                    BrirobexComponents.MessageBox.Show("Este documento já tem adiantamentos pagos, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' The VND count is shared with type 13, which has no payment
                                    ' gate.
                                    If Verifica_VND_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                        Select Case My.Settings.idioma
                                            Case "it-IT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "fr-FR"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "en-EN"
                                                msg = "This document has been exported, cannot be deleted!"
                                            Case "pt-PT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "es-ES"
                                                msg = "Este documento ha sido exportado no se puede eliminar!"
                                        End Select
                                        InEditUnlock()
                                        BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Sub
                                    Else
                                        If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                            ' Type 24 always voids. There is no issued test.
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            Dim myPWD As OptionPWD
                                            myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                            If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                                ' OK on the code dialog leads to the same void.
                                                Anula_Documento(CodigoTextBox2.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            Else
                                                ' Cancel releases the lock and leaves the type 24
                                                ' document unchanged.
                                                InEditUnlock()
                                                Exit Sub
                                            End If
                                            myPWD.Dispose()
                                        End If
                                        ' Both paths release the lock here before leaving.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                End If
                            Else
                                InEditUnlock()
                                ' A settled type 24 document is refused with the same fixed text
                                ' as types 10, 17 and 18.
                                BrirobexComponents.MessageBox.Show("Este documento já foi liquidado, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If
                        ' Type 25 checks only the NC export count and the security code, and
                        ' always voids.
                        Case "25"
                            ' Type 25 reads the NC count. No other type in this handler reads it.
                            If Verifica_NC_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' Type 25 has no issued test, so the void is its only action.
                                    Anula_Documento(CodigoTextBox2.Text)
                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' The dialog path voids through the same call.
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' Cancelling the code prompt makes no change and releases
                                        ' the lock.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' This release ends type 25 on both paths.
                                InEditUnlock()
                                Exit Sub
                            End If
                        ' Type 28 runs the payment gate but has no export check. Once it is
                        ' unpaid, the security code is the last gate, and the document is always
                        ' voided.
                        Case "28"
                            ' Type 28 runs the two payment queries, but no export count follows
                            ' them.
                            Dim boolRecibo_Pago As Boolean = Verifica_Recibo_Pago(CodigoTextBox2.Text)
                            Dim Sub_Recibo_Pago As Int32 = Verifica_Sub_Recibo_Pago(CodigoTextBox2.Text)
                            If boolRecibo_Pago = False Then
                                ' One paid down payment or more refuses the request, with fixed
                                ' Portuguese text.
                                If Sub_Recibo_Pago > 0 Then         '// se tem adiantamentos pagos
                                    InEditUnlock()
                                    BrirobexComponents.MessageBox.Show("Este documento já tem adiantamentos pagos, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' An unpaid type 28 document goes straight to the DeleteDoc
                                    ' test.
                                    If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                        ' Type 28 always voids, with no issued test.
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        Dim myPWD As OptionPWD
                                        myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                        If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                            ' OK on the dialog voids in the same way.
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            ' Cancel releases the lock and leaves the type 28
                                            ' document unchanged.
                                            InEditUnlock()
                                            Exit Sub
                                        End If
                                        myPWD.Dispose()
                                    End If
                                    ' The shared release ends type 28 after either path.
                                    InEditUnlock()
                                    Exit Sub
                                End If
                            Else
                                InEditUnlock()
                                ' A settled type 28 document gets the same fixed "liquidado" text
                                ' as types 17, 18 and 24.
                                BrirobexComponents.MessageBox.Show("Este documento já foi liquidado, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                        ' Type 33 runs the invoice chain of type 1 on the FTAD export count,
                        ' without the model read or the down-payment header test. Its messages
                        ' follow the language setting as type 1's do.
                        Case "33"
                            ' Type 33 runs both payment queries first, in the same order as type
                            ' 1.
                            Dim boolRecibo_Pago As Boolean = Verifica_Recibo_Pago(CodigoTextBox2.Text)
                            Dim Sub_Recibo_Pago As Int32 = Verifica_Sub_Recibo_Pago(CodigoTextBox2.Text)
                            If boolRecibo_Pago = False Then
                                If Sub_Recibo_Pago > 0 Then         '// se tem adiantamentos pagos
                                    Select Case My.Settings.idioma
                                        Case "it-IT"
                                            msg = "Esta factura já tem adiantamentos pagos, não pode ser anulada!"
                                        Case "fr-FR"
                                            msg = "Esta factura já tem adiantamentos pagos, não pode ser anulada!"
                                        Case "en-EN"
                                            msg = "Esta factura já tem adiantamentos pagos, não pode ser anulada!"
                                        Case "pt-PT"
                                            msg = "Esta factura já tem adiantamentos pagos, não pode ser anulada!"
                                        Case "es-ES"
                                            ' As in type 1, only es-ES has its own wording, and
                                            ' en-EN shows Portuguese.
                                            msg = "Esta factura ya cuenta con avances pagos, no pode ser cancelada!"
                                    End Select
                                    InEditUnlock()
                                    BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' The FTAD count replaces type 1's FAC count. A result above
                                    ' zero refuses the request.
                                    If Verifica_FTAD_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                        Select Case My.Settings.idioma
                                            Case "it-IT"
                                                msg = "Esta factura já foi exportada, não pode ser anulada!"
                                            Case "fr-FR"
                                                msg = "Esta factura já foi exportada, não pode ser anulada!"
                                            Case "en-EN"
                                                msg = "Esta factura já foi exportada, não pode ser anulada!"
                                            Case "pt-PT"
                                                msg = "Esta factura já foi exportada, não pode ser anulada!"
                                            Case "es-ES"
                                                msg = "Esta factura ya ha sido exportada, no se puede eliminar!"
                                        End Select
                                        InEditUnlock()
                                        BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Sub
                                    ElseIf Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                        ' The issued test on Codigo_AutoTextBox chooses between
                                        ' void and delete.
                                        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            ' A type 33 document that is not issued is deleted
                                            ' with both codes.
                                            Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        End If
                                    Else
                                        Dim myPWD As OptionPWD
                                        myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                        If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                            ' The dialog path makes the same void-or-delete
                                            ' choice.
                                            If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                                Anula_Documento(CodigoTextBox2.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            Else
                                                Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            End If
                                        Else
                                            ' Cancel releases the lock, and the invoice stays as
                                            ' it was.
                                            InEditUnlock()
                                            Exit Sub
                                        End If
                                        myPWD.Dispose()
                                    End If
                                    ' Unlike type 1, type 33 leaves right after this release.
                                    InEditUnlock()
                                    Exit Sub
                                End If
                            Else
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Esta factura já foi paga, não pode ser anulada!"
                                    Case "fr-FR"
                                        msg = "Esta factura já foi paga, não pode ser anulada!"
                                    Case "en-EN"
                                        msg = "Esta factura já foi paga, não pode ser anulada!"
                                    Case "pt-PT"
                                        msg = "Esta factura já foi paga, não pode ser anulada!"
                                    Case "es-ES"
                                        ' The paid refusal follows the language setting, with its
                                        ' own text only for es-ES.
                                        msg = "Esta factura se ha pagado ya, no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If

                        ' Type 34 runs the payment gate, then the NCAD export check, then the code
                        ' and the issued test. It refuses a settled document in the Else at the
                        ' end.
                        Case "34"
                            ' Type 34 runs both payment queries first, then the NCAD export check.
                            Dim boolRecibo_Pago As Boolean = Verifica_Recibo_Pago(CodigoTextBox2.Text)
                            Dim Sub_Recibo_Pago As Int32 = Verifica_Sub_Recibo_Pago(CodigoTextBox2.Text)
                            If boolRecibo_Pago = False Then
                                If Sub_Recibo_Pago > 0 Then         '// se tem adiantamentos pagos
                                    InEditUnlock()
                                    ' This down-payment refusal is fixed Portuguese text and does
                                    ' not follow the setting.
                                    BrirobexComponents.MessageBox.Show("Este documento já tem adiantamentos pagos, não pode ser anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    Exit Sub
                                Else
                                    ' Type 34 reads the NCAD count. No other type in this handler
                                    ' reads it.
                                    If Verifica_NCAD_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                        Select Case My.Settings.idioma
                                            Case "it-IT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "fr-FR"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "en-EN"
                                                msg = "This document has been exported, cannot be deleted!"
                                            Case "pt-PT"
                                                msg = "Este documento já foi exportado, não pode ser apagado!"
                                            Case "es-ES"
                                                msg = "Este documento ha sido exportado no se puede eliminar!"
                                        End Select
                                        InEditUnlock()
                                        BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        Exit Sub
                                    Else
                                        ' A match of the stored DeleteDoc option skips the dialog
                                        ' for type 34.
                                        If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                            ' The issued test decides whether type 34 voids or
                                            ' deletes.
                                            If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                                Anula_Documento(CodigoTextBox2.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            Else
                                                ' A type 34 document that is not issued is deleted
                                                ' with both codes.
                                                Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                            End If
                                        Else
                                            Dim myPWD As OptionPWD
                                            myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                            If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                                ' The code-dialog path repeats the same issued test.
                                                If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                                    Anula_Documento(CodigoTextBox2.Text)
                                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                                Else
                                                    Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                                End If
                                            Else
                                                ' Cancel releases the lock and makes no change.
                                                InEditUnlock()
                                                Exit Sub
                                            End If
                                            myPWD.Dispose()
                                        End If
                                        ' Both paths of type 34 end with this release.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                End If
                            Else
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi liquidado, não pode ser anulado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi liquidado, não pode ser anulado!"
                                    Case "en-EN"
                                        msg = "Este documento já foi liquidado, não pode ser anulado!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi liquidado, não pode ser anulado!"
                                    Case "es-ES"
                                        ' As in type 11, the es-ES text here is still Portuguese,
                                        ' with "pago" in place of "liquidado".
                                        msg = "Este documento já foi pago, não pode ser anulado!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            End If
                        ' Type 45 checks only the FR export count before the code and the issued
                        ' test. It has no payment gate.
                        Case "45"
                            ' Type 45 reads the FR count, and it has no payment gate before it.
                            If Verifica_FR_Exportada(CodigoTextBox2.Text) > 0 Then            '// se foi exportado
                                Select Case My.Settings.idioma
                                    Case "it-IT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "fr-FR"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "en-EN"
                                        msg = "This document has been exported, cannot be deleted!"
                                    Case "pt-PT"
                                        msg = "Este documento já foi exportado, não pode ser apagado!"
                                    Case "es-ES"
                                        msg = "Este documento ha sido exportado no se puede eliminar!"
                                End Select
                                InEditUnlock()
                                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                Exit Sub
                            Else
                                ' The DeleteDoc test decides whether type 45 asks for a code.
                                If Funcoes_Partilhadas.GetOptionPWD("DeleteDoc") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
                                    ' The issued test chooses between void and delete for type 45.
                                    If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                        Anula_Documento(CodigoTextBox2.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    Else
                                        ' A type 45 document that is not issued is deleted with
                                        ' both codes.
                                        Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                    End If
                                Else
                                    Dim myPWD As OptionPWD
                                    myPWD = New OptionPWD("DeleteDoc", "Digite o código de segurança :")
                                    If myPWD.ShowDialog = Windows.Forms.DialogResult.OK Then
                                        ' The dialog path makes the same choice as the branch
                                        ' above.
                                        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
                                            Anula_Documento(CodigoTextBox2.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        Else
                                            Apaga_Ordem(CodigoTextBox2.Text, Codigo_AutoTextBox.Text)
                                            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Documento Anulado " & Me.CodigoTextBox2.Text)
                                        End If
                                    Else
                                        ' Cancelling the prompt releases the lock, and the type 45
                                        ' document is unchanged.
                                        InEditUnlock()
                                        Exit Sub
                                    End If
                                    myPWD.Dispose()
                                End If
                                ' The shared release ends type 45.
                                InEditUnlock()
                                Exit Sub
                            End If

                        ' Any other type text, such as 26, 27 or 29 to 32, only releases the lock
                        ' after the confirmation.
                        Case Else
                            ' No gate or action runs for an unlisted type. The lock is released,
                            ' and the handler ends with only the attempt logged.
                            InEditUnlock()


                    End Select
                Else
                    ' This is reached when the confirmation is anything but Yes. The lock is
                    ' released and the document is left as it was.
                    InEditUnlock()
                    ' Only the attempt line is logged on this path, with no "Documento Anulado"
                    ' line.
                    Exit Sub
                End If

            ' Level 3 is refused after the licence check and the attempt log line, before any
            ' selection or lock check runs.
            Case 3
                ' The level 3 refusal has separate texts for en-EN and es-ES. it-IT and fr-FR
                ' share the Portuguese text.
                Select Case My.Settings.idioma
                    Case "it-IT"
                        msg = "Não tem permissões para realizar esta operação!"
                    Case "fr-FR"
                        msg = "Não tem permissões para realizar esta operação!"
                    Case "en-EN"
                        msg = "You don't have permitions to realize this operation!"
                    Case "pt-PT"
                        msg = "Não tem permissões para realizar esta operação!"
                    Case "es-ES"
                        msg = "No tiene permisos para realizar esta operación!"
                End Select
                ' This message is shown before any selection count, lock read or confirmation, so
                ' a level 3 user changes nothing.
                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                ' No InEditCheck has run for level 3, so nothing needs releasing before this exit.
                Exit Sub

            ' Levels other than 1, 2 and 3 end here with no message and no change.
            Case Else


        End Select

    End Sub

End Class
