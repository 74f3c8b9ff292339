' Two menu handlers each email one customer's statement as a PDF: they read the single selected
' grid row, load a FastReport template, rebind its connections and queries, stamp a watermark and
' labels, and export to a temporary PDF. The user then confirms or edits the recipient list in the
' EnderecosEmail dialog. One SMTP message is sent per address, all sharing a single attachment,
' and a summary of the results is shown. The two handlers share the form's report object and the
' _emailNotify fields that hold the mail server and sender settings. They differ only in the
' template file and in how the date label is localised.
#Region " Imports "

Imports FastReport
Imports FastReport.Data
Imports FastReport.Export.Pdf
Imports System.IO
Imports BrirobexComponents

#End Region

Partial Public Class Controlo_Deb_Clientes
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "CONTROLOS"

#End Region

#Region "VARIAVEIS GLOBAIS OBJECTOS"

#End Region

#Region "VARIAVEIS GLOBAIS SELECT's"

#End Region

#Region "EMAIL NOTIFY"

#End Region


#Region "ENVIAR POR EMAIL"

    ''' <summary>
    ''' Builds the report from the C1 template, exports it to a temporary PDF and mails it. Every
    ''' failure shows a warning. Failures that come after the report is prepared are also written to
    ''' the log through Escreve_Log.
    ''' </summary>
    Private Sub AAvisoEmailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AAvisoEmailToolStripMenuItem.Click
        ' Raises the OK button's click so its handler runs first. The selection and the query
        ' field read below are taken after that handler returns.
        BtnOk.PerformClick()

        Dim Cod As String = String.Empty
        Dim Cliente_Des As String = String.Empty
        Dim Num_Select As Integer = 0
        ' The loop keeps the values of the last selected row. Any count other than exactly one
        ' selected row is rejected.
        For i As Integer = 0 To FiltroDataGridView.RowCount - 1 Step 1
            If FiltroDataGridView.Rows(i).Selected Then
                Num_Select = Num_Select + 1
                ' Column 0 holds the customer code, used for the CLIENTES query and the address
                ' lookup. Column 1 holds the name that goes into the email greeting.
                Cod = FiltroDataGridView.Rows(i).Cells(0).Value.ToString
                Cliente_Des = FiltroDataGridView.Rows(i).Cells(1).Value.ToString
            End If
        Next

        If (Num_Select <> 1) Then
            MessageBox.Show("Seleccione apenas 1 cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            ' A missing template, or any error while rebinding connections, leads to the same
            ' "report file not found" warning and ends the handler.
            report.Load(My.Settings.Reports.ToString & "\Controlo_Debitos_Clientes_C1.frx")
            ' Every connection in the template's dictionary gets the application's connection
            ' string, so the connection stored in the .frx file is never used.
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections.Item(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        DirectCast(report.GetDataSource("ADOQuery1"), TableDataSource).SelectCommand = Select_Por_Cliente_Dentro_Prazo2
        ' Single quotes are doubled so a code containing an apostrophe stays inside the SQL
        ' literal. For example, O'B becomes 'O''B'.
        DirectCast(report.GetDataSource("CLIENTES"), TableDataSource).SelectCommand = "SELECT * FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod.Replace("'", "''") & "'"

        Dim txt As TextObject = DirectCast(report.FindObject("mmData"), TextObject)
        ' it-IT, fr-FR and pt-PT all get the Portuguese wording. Only en-EN gets English. Any
        ' other setting leaves the template's own text unchanged.
        Select Case My.Settings.idioma
            Case Is = "it-IT"
                txt.Text = "De: " & DtpData_Inicio.Text & "    Até: " & DtpData_Fim.Text
            Case Is = "fr-FR"
                txt.Text = "De: " & DtpData_Inicio.Text & "    Até: " & DtpData_Fim.Text
            Case Is = "en-EN"
                txt.Text = "From: " & DtpData_Inicio.Text & "    To: " & DtpData_Fim.Text
            Case Is = "pt-PT"
                txt.Text = "De: " & DtpData_Inicio.Text & "    Até: " & DtpData_Fim.Text
        End Select

        Dim txt3 As TextObject = DirectCast(report.FindObject("mmTipo_Relatorio"), TextObject)
        Select Case My.Settings.idioma
            Case Is = "it-IT"
                txt3.Text = "Relatório Por Cliente"
            Case Is = "fr-FR"
                txt3.Text = "Relatório Por Cliente"
            Case Is = "en-EN"
                txt3.Text = "Report by customer"
            Case Is = "pt-PT"
                txt3.Text = "Relatório Por Cliente"
        End Select

        ' The watermark image comes from Get_Imagem_Doc and is stretched to fill the page.
        Dim wt As New Watermark
        wt.Enabled = True
        wt.ImageSize = WatermarkImageSize.Stretch
        wt.Image = Get_Imagem_Doc()

        ' Assigned to the template's first report page, before Prepare, so the prepared pages
        ' carry it.
        DirectCast(report.Pages(0), ReportPage).Watermark = wt

        ' Runs the queries and builds the pages. It must come after the data sources, text and
        ' watermark are set, and before the export.
        report.Prepare()

        Dim pdfExport As New PDFExport

        ' The name is unique only to the second. Two exports within the same second share a path,
        ' which is why any existing file is deleted first, with errors ignored.
        Dim full_path As String = Path.Combine(Path.GetTempPath(), "Extrato_Valores_" + System.DateTime.Now.ToString("yyyyMMdd_HHmmss") + ".pdf")

        Try
            File.Delete(full_path)
        Catch

        End Try

        Try
            pdfExport.Export(report, full_path)

        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - gerar anexo - " & ex.Message)
            MessageBox.Show("Erro ao gerar anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Finally
            ' Finally also runs on the Exit Sub in the Catch, so the exporter is disposed whether
            ' or not the export succeeded.
            pdfExport.Clear()
            pdfExport.Dispose()
            pdfExport = Nothing
        End Try

        ' The stored notification address or addresses for the customer code are looked up. If
        ' none is returned, an empty string goes to the dialog.
        Dim emailTo As String = CStr(_Get_Cliente_EMAILNOTIFICAR(Cod))

        If IsNothing(emailTo) Then
            emailTo = ""
        Else
            emailTo = emailTo.ToString.Trim.Replace(" ", "").Replace(",", ";")
        End If

        ' The dialog is pre-filled with the normalised list. If the user cancels, the Else branch
        ' at the end deletes the PDF and nothing is sent.
        Dim FORM_EnderecosEmail As New EnderecosEmail(emailTo)

        If FORM_EnderecosEmail.ShowDialog = DialogResult.OK Then

            ' The edited text is used as typed, without the normalisation above. From here on only
            ' semicolons separate addresses.
            emailTo = FORM_EnderecosEmail.TextBox1.Text

            ' A single attachment object is shared by every message sent in the loop. It stays
            ' open on the file until it is disposed after the loop.
            Dim attachment As New System.Net.Mail.Attachment(full_path, System.Net.Mime.MediaTypeNames.Application.Pdf)

            Dim disposition As System.Net.Mime.ContentDisposition = attachment.ContentDisposition

            Try
                ' Copies the file's timestamps into the attachment's Content-Disposition header.
                disposition.CreationDate = System.IO.File.GetCreationTime(full_path)
                disposition.ModificationDate = System.IO.File.GetLastWriteTime(full_path)
                disposition.ReadDate = System.IO.File.GetLastAccessTime(full_path)
            Catch ex As Exception
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - atualizar metadados do anexo - " & ex.Message)
                MessageBox.Show("Erro ao atualizar metadados do anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            Dim Enviados As New List(Of String)

            Dim EnviadosErro As New List(Of String)

            ' A BCC copy is added only when the setting is non-blank and passes _ValidateEmail.
            ' Otherwise it is silently left out.
            Dim bccAddress As System.Net.Mail.MailAddress = Nothing

            If _emailNotifyBcc.Trim.Length > 0 Then

                If _ValidateEmail(_emailNotifyBcc) Then

                    bccAddress = New System.Net.Mail.MailAddress(_emailNotifyBcc)

                End If
            End If

            For Each _emailTo In emailTo.Split(";")

                _emailTo = _emailTo.Trim

                ' Empty entries are logged and warned about, but they are not added to
                ' EnviadosErro, so they do not count in the summary.
                If _emailTo.Length = 0 Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - Endereço de Email Vazio.")
                    MessageBox.Show("Endereço de Email Vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                Else

                    If Not _ValidateEmail(_emailTo) Then
                        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - Endereço de Email inválido.")
                        MessageBox.Show("Endereço de Email inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        EnviadosErro.Add(_emailTo)
                        Continue For

                    End If
                End If

                Dim subject As String

                Dim body As String

                subject = "Notificação de Emissão de Documento de Extrato de Valores"

                ' Plain text with CRLF line breaks. It greets the customer by the name from column
                ' 1 and ends with the value returned by Verifica_Empresa.
                body = " Estimado Cliente " & Cliente_Des & "  " & vbCrLf & "Vimos por este meio informar que procedemos à emissão do documento de extrato de valores." & vbCrLf & " Para mais informações consultar documento em anexo." & vbCrLf & vbCrLf & Verifica_Empresa().ToString & vbCrLf & "(enviado pelo software BRIROBEX GLASS®)"

                Dim emailMessage As System.Net.Mail.MailMessage
                Try
                    ' The MailMessage constructor throws on a sender or recipient it cannot parse.
                    ' That address is counted as an error and the loop moves to the next one.
                    emailMessage = New System.Net.Mail.MailMessage(_emailNotifyFrom, _emailTo)
                Catch ex As Exception
                    EnviadosErro.Add(_emailTo)
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email " & ex.Message)
                    MessageBox.Show("Erro ao enviar email para (" & _emailTo & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End Try

                Dim emailClient As System.Net.Mail.SmtpClient

                With emailMessage
                    .Subject = subject
                    .Body = body
                    .BodyEncoding = System.Text.Encoding.UTF8

                    .IsBodyHtml = False

                    .SubjectEncoding = System.Text.Encoding.UTF8

                    ' The same attachment instance is added to each message. This is why the
                    ' Finally below clears it before disposing the message.
                    .Attachments.Add(attachment)

                    If Not IsNothing(bccAddress) Then
                        .Bcc.Add(bccAddress)
                    End If

                    ' Each recipient gets its own message id, made from a new GUID with the SMTP
                    ' host name as the domain part.
                    .Headers.Add("Message-Id", String.Format("<{0}@{1}>", System.Guid.NewGuid.ToString, _emailNotifySmtp))

                End With

                ' A new client is created per recipient, using the port and SSL flag converted
                ' from the stored settings, and it is disposed in the Finally.
                emailClient = New System.Net.Mail.SmtpClient(_emailNotifySmtp, CInt(_emailNotifyPort))

                emailClient.EnableSsl = CBool(_emailNotifySsl)

                emailClient.UseDefaultCredentials = False

                emailClient.Credentials = New System.Net.NetworkCredential(_emailNotifyUsername, _emailNotifyPassword)

                Try
                    emailClient.Send(emailMessage)
                    ' Lets the form repaint and process input between sends, since the whole loop
                    ' runs on the UI thread.
                    Application.DoEvents()
                    Enviados.Add(_emailTo) ' enviado com sucesso
                Catch ex As Exception
                    EnviadosErro.Add(_emailTo)
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email " & ex.Message)
                    MessageBox.Show("Erro ao enviar email para (" & _emailTo & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Continue For inside the Catch still runs the Finally, so the message and
                    ' client are disposed on failure too.
                    Continue For

                Finally
                    ' Disposing a MailMessage also disposes its attachments. Clearing them first
                    ' keeps the shared attachment usable for the next recipient.
                    emailMessage.Attachments.Clear()
                    emailMessage.Dispose()
                    emailClient.Dispose()
                End Try
            Next _emailTo

            ' Releases the file handle held by the attachment. The delete below would fail while
            ' it is open.
            attachment.Dispose()

            Try
                File.Delete(full_path)
            Catch

            End Try

            Dim feedback As String = ""

            ' The summary depends on the counts. With no errors, it shows one of two success
            ' texts, and nothing when nothing was sent. With exactly one error, it shows a
            ' combined box when exactly one address succeeded. With two or more errors, or one
            ' error and two or more successes, it lists every address with its result.
            If EnviadosErro.Count = 0 Then
                If Enviados.Count = 1 Then
                    MessageBox.Show("email enviado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf Enviados.Count > 1 Then
                    MessageBox.Show("emails enviados com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            ElseIf EnviadosErro.Count = 1 AndAlso Enviados.Count <= 1 Then
                If Enviados.Count <> 0 Then
                    If Enviados.Count = 1 Then
                        MessageBox.Show(EnviadosErro.Item(0) & " - Erro!" & vbNewLine & Enviados.Item(0) & " - Sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            Else
                ' Errors are listed first, then successes, one per line. For example, two failures
                ' and one success give three lines in a single warning box.
                For Each EmailCaixa As String In EnviadosErro
                    feedback = feedback & EmailCaixa & " - Erro!" & vbNewLine
                    Continue For
                Next
                For Each EmailCaixa As String In Enviados
                    feedback = feedback & EmailCaixa & " - Sucesso!" & vbNewLine
                    Continue For
                Next
                MessageBox.Show(feedback, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If


        Else
            ' Cancelling the dialog discards the PDF without sending anything.
            Try
                File.Delete(full_path)
            Catch

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the handler above, but it uses the C2 template. The date label is written in
    ''' Portuguese whatever the language setting is.
    ''' </summary>
    Private Sub BAvisoEmailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAvisoEmailToolStripMenuItem.Click
        BtnOk.PerformClick()

        Dim Cod As String = String.Empty
        Dim Cliente_Des As String = String.Empty
        Dim Num_Select As Integer = 0
        ' The last selected row wins. Any count other than exactly one is rejected.
        For i As Integer = 0 To FiltroDataGridView.RowCount - 1 Step 1
            If FiltroDataGridView.Rows(i).Selected Then
                Num_Select = Num_Select + 1
                Cod = FiltroDataGridView.Rows(i).Cells(0).Value.ToString
                Cliente_Des = FiltroDataGridView.Rows(i).Cells(1).Value.ToString
            End If
        Next
        If (Num_Select <> 1) Then
            MessageBox.Show("Seleccione apenas 1 cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            ' As in the C1 handler, any load or rebinding error is reported as a missing report
            ' file.
            report.Load(My.Settings.Reports.ToString & "\Controlo_Debitos_Clientes_C2.frx")
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections.Item(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        DirectCast(report.GetDataSource("ADOQuery1"), TableDataSource).SelectCommand = Select_Por_Cliente_Dentro_Prazo2
        DirectCast(report.GetDataSource("CLIENTES"), TableDataSource).SelectCommand = "SELECT * FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod.Replace("'", "''") & "'"

        Dim txt As TextObject = DirectCast(report.FindObject("mmData"), TextObject)
        ' The date range always uses "De:" and "Até:", whatever the language setting is.
        txt.Text = "De: " & DtpData_Inicio.Text & "    Até: " & DtpData_Fim.Text

        Dim txt3 As TextObject = DirectCast(report.FindObject("mmTipo_Relatorio"), TextObject)
        Select Case My.Settings.idioma
            Case Is = "it-IT"
                txt3.Text = "Relatório Por Cliente"
            Case Is = "fr-FR"
                txt3.Text = "Relatório Por Cliente"
            Case Is = "en-EN"
                txt3.Text = "Report by customer"
            Case Is = "pt-PT"
                txt3.Text = "Relatório Por Cliente"
        End Select

        Dim wt As New Watermark
        wt.Enabled = True
        wt.ImageSize = WatermarkImageSize.Stretch
        wt.Image = Get_Imagem_Doc()

        DirectCast(report.Pages(0), ReportPage).Watermark = wt

        report.Prepare()

        Dim pdfExport As New PDFExport
        ' Same timestamped temporary name as the C1 handler. A file with the same name is deleted
        ' before exporting.
        Dim full_path As String = Path.Combine(Path.GetTempPath(), "Extrato_Valores_" + System.DateTime.Now.ToString("yyyyMMdd_HHmmss") + ".pdf")
        Try
            File.Delete(full_path)
        Catch

        End Try

        Try
            pdfExport.Export(report, full_path)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - gerar anexo - " & ex.Message)
            MessageBox.Show("Erro ao gerar anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Finally
            pdfExport.Clear()
            pdfExport.Dispose()
            pdfExport = Nothing
        End Try

        ' The addresses are normalised as before: spaces are removed and commas become semicolons
        ' before the dialog opens.
        Dim emailTo As String = CStr(_Get_Cliente_EMAILNOTIFICAR(Cod))
        If IsNothing(emailTo) Then
            emailTo = ""
        Else
            emailTo = emailTo.ToString.Trim.Replace(" ", "").Replace(",", ";")
        End If
        Dim FORM_EnderecosEmail As New EnderecosEmail(emailTo)

        ' If the user cancels, the Else branch deletes the PDF.
        If FORM_EnderecosEmail.ShowDialog = Windows.Forms.DialogResult.OK Then
            emailTo = FORM_EnderecosEmail.TextBox1.Text
            ' One attachment is shared by all recipients and disposed after the loop.
            Dim attachment As New System.Net.Mail.Attachment(full_path, System.Net.Mime.MediaTypeNames.Application.Pdf)
            Dim disposition As System.Net.Mime.ContentDisposition = attachment.ContentDisposition
            Try
                disposition.CreationDate = System.IO.File.GetCreationTime(full_path)
                disposition.ModificationDate = System.IO.File.GetLastWriteTime(full_path)
                disposition.ReadDate = System.IO.File.GetLastAccessTime(full_path)
            Catch ex As Exception
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - atualizar metadados do anexo - " & ex.Message)
                MessageBox.Show("Erro ao atualizar metadados do anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            Dim Enviados As New List(Of String)
            Dim EnviadosErro As New List(Of String)
            Dim bccAddress As System.Net.Mail.MailAddress = Nothing
            If _emailNotifyBcc.Trim.Length > 0 Then
                If _ValidateEmail(_emailNotifyBcc) Then
                    bccAddress = New System.Net.Mail.MailAddress(_emailNotifyBcc)
                End If
            End If

            For Each _emailTo In emailTo.Split(";")
                _emailTo = _emailTo.Trim
                ' An empty entry is skipped and an invalid one is reported in the summary; the
                ' remaining addresses are still sent.
                If _emailTo.Length = 0 Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - Endereço de Email Vazio.")
                    MessageBox.Show("Endereço de Email Vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                Else
                    If Not _ValidateEmail(_emailTo) Then
                        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - Endereço de Email inválido.")
                        MessageBox.Show("Endereço de Email inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        EnviadosErro.Add(_emailTo)
                        Continue For
                    End If
                End If

                Dim subject As String
                Dim body As String
                subject = "Notificação de Emissão de Documento de Extrato de Valores"
                body = " Estimado Cliente " & Cliente_Des & "  " & vbCrLf & "Vimos por este meio informar que procedemos à emissão do documento de extrato de valores." & vbCrLf & " Para mais informações consultar documento em anexo." & vbCrLf & vbCrLf & Verifica_Empresa().ToString & vbCrLf & "(enviado pelo software BRIROBEX GLASS®)"

                Dim emailMessage As System.Net.Mail.MailMessage
                Try
                    ' An address the MailMessage constructor rejects is counted in EnviadosErro
                    ' and skipped.
                    emailMessage = New System.Net.Mail.MailMessage(_emailNotifyFrom, _emailTo)
                Catch ex As Exception
                    EnviadosErro.Add(_emailTo)
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email " & ex.Message)
                    MessageBox.Show("Erro ao enviar email para (" & _emailTo & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End Try

                Dim emailClient As System.Net.Mail.SmtpClient

                With emailMessage
                    .Subject = subject
                    .Body = body
                    .BodyEncoding = System.Text.Encoding.UTF8
                    .IsBodyHtml = False
                    .SubjectEncoding = System.Text.Encoding.UTF8
                    ' The shared attachment is added here and removed again in the Finally, so
                    ' disposing the message leaves it intact.
                    .Attachments.Add(attachment)

                    If Not IsNothing(bccAddress) Then
                        .Bcc.Add(bccAddress)
                    End If

                    .Headers.Add("Message-Id", String.Format("<{0}@{1}>", System.Guid.NewGuid.ToString, _emailNotifySmtp))
                End With

                ' A new SMTP client is created for each message, with the port and SSL flag
                ' converted from the stored settings.
                emailClient = New System.Net.Mail.SmtpClient(_emailNotifySmtp, CInt(_emailNotifyPort))

                emailClient.EnableSsl = CBool(_emailNotifySsl)

                emailClient.UseDefaultCredentials = False

                emailClient.Credentials = New System.Net.NetworkCredential(_emailNotifyUsername, _emailNotifyPassword)

                Try
                    ' Only a send that returns without an exception puts the address in Enviados.
                    emailClient.Send(emailMessage)
                    Application.DoEvents()
                    Enviados.Add(_emailTo) ' enviado com sucesso
                Catch ex As Exception
                    EnviadosErro.Add(_emailTo)
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email " & ex.Message)
                    MessageBox.Show("Erro ao enviar email para (" & _emailTo & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                Finally
                    ' Clearing before Dispose keeps the shared attachment from being disposed
                    ' along with this message.
                    emailMessage.Attachments.Clear()
                    emailMessage.Dispose()
                    emailClient.Dispose()
                End Try
            Next _emailTo

            ' Closes the file before the temporary PDF is deleted.
            attachment.Dispose()

            Try
                File.Delete(full_path)
            Catch

            End Try

            Dim feedback As String = ""
            ' With one error and no success, no summary box is shown beyond the per-address
            ' warning.
            If EnviadosErro.Count = 0 Then
                If Enviados.Count = 1 Then
                    MessageBox.Show("email enviado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf Enviados.Count > 1 Then
                    MessageBox.Show("emails enviados com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            ElseIf EnviadosErro.Count = 1 AndAlso Enviados.Count <= 1 Then
                If Enviados.Count <> 0 Then
                    If Enviados.Count = 1 Then
                        MessageBox.Show(EnviadosErro.Item(0) & " - Erro!" & vbNewLine & Enviados.Item(0) & " - Sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            Else
                ' Builds one warning text listing the failed addresses first, then the successful
                ' ones.
                For Each EmailCaixa As String In EnviadosErro
                    feedback = feedback & EmailCaixa & " - Erro!" & vbNewLine
                    Continue For
                Next
                For Each EmailCaixa As String In Enviados
                    feedback = feedback & EmailCaixa & " - Sucesso!" & vbNewLine
                    Continue For
                Next
                MessageBox.Show(feedback, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            ' The export is removed when the dialog is cancelled.
            Try
                File.Delete(full_path)
            Catch

            End Try
        End If
    End Sub

#End Region

End Class
