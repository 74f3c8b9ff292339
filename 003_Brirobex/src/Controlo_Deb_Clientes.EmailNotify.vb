' Builds a per-customer statement of values as a PDF and emails it to that customer's addresses,
' and trims two debit grids down to the current seller's clients. The menu handler refreshes the
' view, takes the code and name of the one selected row, fills a FastReport template with that
' customer's data, and exports it to a timestamped temporary PDF. It then lets the user edit the
' recipient list and sends one message per address through an SmtpClient built from the
' _emailNotify* fields. Each _Get_Notify_* function reads one SMTP setting, from the logged-in
' employee's FUNCIONARIOS row when Get_User_Has_Email_Account is True and from CONFIGURACOES
' otherwise, opening and closing its own connection. SecurityFilterRowsAccess removes grid rows
' whose Codigo is not in _sellerClientCodes.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Text.RegularExpressions
Imports MessageBox = BrirobexComponents.MessageBox

Partial Public Class Controlo_Deb_Clientes 'Extrato de Valores
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs the whole flow in a fixed order: refresh, selection check, report load, PDF export,
    ''' recipient dialog, send loop, cleanup and summary. Any exit before the dialog sends nothing.
    ''' Cancelling the dialog deletes the PDF without sending.
    ''' </summary>
    Private Sub CAvisoEmailToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CAvisoEmailToolStripMenuItem.Click
        Dim totLinhasSel As Integer = 0
        ' Raises BtnOk's Click event synchronously before the selection is read, so whatever that
        ' handler does to the grid happens first.
        BtnOk.PerformClick()
        Dim CodDoc As String = String.Empty
        Dim NomeCliente As String = String.Empty
        totLinhasSel = 0
        ' With one row selected, CodDoc and NomeCliente come from it. With none selected the
        ' handler stops below.
        For i As Integer = 0 To Me.FiltroDataGridView.RowCount - 1 Step +1
            If (Me.FiltroDataGridView.Rows(i).Selected = True) Then
                totLinhasSel = totLinhasSel + 1
                ' Column 0 is used as the customer code for the CLIENTES filter and for the
                ' address lookup, and column 1 as the name in the message body. If several rows
                ' were selected the last one would win, but the count checks below reject that
                ' case before the values are used.
                CodDoc = Me.FiltroDataGridView.Rows(i).Cells(0).Value.ToString()
                NomeCliente = Me.FiltroDataGridView.Rows(i).Cells(1).Value.ToString()
            End If
        Next
        If (totLinhasSel > 1) Then
            MessageBox.Show("Seleccione apenas 1 cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If (totLinhasSel = 0) Then
            MessageBox.Show("Seleccione 1 cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Try
            ' The template path is the Reports setting plus the file name. Any exception while
            ' loading or while rewiring the connections is reported as a missing file, and the
            ' handler stops.
            report.Load(My.Settings.Reports.ToString & "\Controlo_Debitos_Clientes_C3.frx")
            ' Every connection in the report dictionary is pointed at the application's connection
            ' string, so the template's own stored connection strings are never used.
            For i As Integer = 0 To report.Dictionary.Connections.Count - 1 Step +1
                report.Dictionary.Connections.Item(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        ' ADOQuery1 takes its query text from Select_Por_Cliente_Dentro_Prazo2, and CLIENTES is
        ' limited to the selected code. Doubling single quotes keeps the code inside the SQL
        ' literal, so A'B becomes 'A''B'.
        DirectCast(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = Select_Por_Cliente_Dentro_Prazo2
        DirectCast(report.GetDataSource("CLIENTES"), FastReport.Data.TableDataSource).SelectCommand = "SELECT * FROM CLIENTES WHERE CODIGO_MANUAL = '" & CodDoc.Replace("'", "''") & "'"
        Dim data As FastReport.TextObject = DirectCast(report.FindObject("mmData"), FastReport.TextObject)
        ' The period line is built from the two date pickers' text. Only en-EN gets English
        ' labels, and the other listed languages share the Portuguese ones. Any other value leaves
        ' the template's text unchanged.
        Select Case My.Settings.idioma
            Case "pt-PT"
                data.Text = "De: " & DtpData_Inicio.Text & "    Até: " & DtpData_Fim.Text
            Case "fr-FR"
                data.Text = "De: " & DtpData_Inicio.Text & "    Até: " & DtpData_Fim.Text
            Case "en-EN"
                data.Text = "From: " & DtpData_Inicio.Text & "    To: " & DtpData_Fim.Text
            Case "it-IT"
                data.Text = "De: " & DtpData_Inicio.Text & "    Até: " & DtpData_Fim.Text
            Case Else
        End Select

        ' Same language rule for the report title: English only for en-EN, Portuguese for the
        ' other listed codes, untouched for anything else.
        Dim txtTipoRel As FastReport.TextObject = DirectCast(report.FindObject("mmTipo_Relatorio"), FastReport.TextObject)
        Select Case My.Settings.idioma
            Case "pt-PT"
                txtTipoRel.Text = "Relatório Por Cliente"
            Case "fr-FR"
                txtTipoRel.Text = "Relatório Por Cliente"
            Case "en-EN"
                txtTipoRel.Text = "Report by customer"
            Case "it-IT"
                txtTipoRel.Text = "Relatório Por Cliente"
            Case Else
        End Select

        ' The image from Get_Imagem_Doc is zoomed as a watermark on the first page only.
        Dim w As New FastReport.Watermark
        w.Enabled = True
        w.ImageSize = FastReport.WatermarkImageSize.Zoom
        w.Image = Get_Imagem_Doc()
        report.Pages(0).Watermark = w

        ' Prepare has to come after every data source, text and watermark change, because it
        ' builds the pages that the export writes.
        report.Prepare()

        Dim pdf As New FastReport.Export.Pdf.PDFExport
        ' The name carries the date and time down to the second (yyyyMMdd_HHmmss), so two runs in
        ' the same second get the same path. The Delete below clears any file already at that path
        ' and ignores its own failure.
        Dim pdfFile As String = System.IO.Path.Combine(System.IO.Path.GetTempPath, "Extrato_Valores_" & _
                                             DateTime.Now.ToString("yyyyMMdd_HHmmss") & ".pdf")
        Try
            System.IO.File.Delete(pdfFile)
        Catch

        End Try

        Try
            ' An export failure is logged with user, date, time and form caption, and the handler
            ' stops before any recipient is asked for.
            pdf.Export(report, pdfFile)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - Erro ao Enviar Documento por Email - gerar anexo - " & ex.Message)
            MessageBox.Show("Erro ao gerar anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Finally
            ' Finally runs on both paths, releasing the exporter before the file is opened as an
            ' attachment.
            pdf.Clear()
            pdf.Dispose()
            pdf = Nothing
        End Try

        Dim sTos As String = _Get_Cliente_EMAILNOTIFICAR(CodDoc)
        If (IsNothing(sTos)) Then
            sTos = ""
        Else
            sTos = sTos.ToString.Trim.Replace(" ", "").Replace(",", ";")
        End If
        ' EnderecosEmail is seeded with the suggested list. Only on OK does its TextBox1 text
        ' replace sTos as the final recipient list.
        Dim frmMail As New EnderecosEmail(sTos)
        If frmMail.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            sTos = frmMail.TextBox1.Text

            ' A single Attachment object is created here and added to every message in the loop.
            ' It is disposed only once, after the loop, which closes its stream on the PDF so that
            ' the file can be deleted.
            Dim pdfAttachment As Attachment = New Attachment(pdfFile, System.Net.Mime.MediaTypeNames.Application.Pdf)
            Dim disposition As System.Net.Mime.ContentDisposition = pdfAttachment.ContentDisposition
            Try
                ' The disposition dates are copied from the PDF's file-system timestamps. A
                ' failure here logs, warns and stops before any message is sent.
                disposition.CreationDate = System.IO.File.GetCreationTime(pdfFile)
                disposition.ModificationDate = System.IO.File.GetLastWriteTime(pdfFile)
                disposition.ReadDate = System.IO.File.GetLastAccessTime(pdfFile)
            Catch ex As Exception
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - Erro ao Enviar Documento por Email - atualizar metadados do anexo - " & ex.Message)
                MessageBox.Show("Erro ao atualizar metadados do anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            ' These two lists feed the final summary. Each pass of the loop adds the current
            ' address to at most one of them.
            Dim sentMails As New List(Of String)
            Dim failMails As New List(Of String)
            Dim bcc As MailAddress = Nothing
            ' A Bcc copy is added only when the field is non-blank and passes _ValidateEmail.
            ' Otherwise every message goes out without a copy.
            If (_emailNotifyBcc.Trim.Length > 0 AndAlso _ValidateEmail(_emailNotifyBcc)) Then
                bcc = New MailAddress(_emailNotifyBcc)
            End If
            ' A trailing ";" yields an empty last entry. That entry hits the empty-address check
            ' and is skipped; the later recipients are still sent.
            Dim tosArray As String() = sTos.Split(";")
            Dim recipient As String
            ' Each address gets its own message and its own SMTP client, so a failure for one
            ' address does not stop the others.
            For Each s As String In tosArray
                recipient = s
                recipient = recipient.Trim

                ' An empty entry is skipped and an invalid one is reported in the summary; the
                ' loop goes on with the next address.
                If (recipient.Length = 0) Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - Erro ao Enviar Documento por Email - Endereço de Email Vazio.")
                    MessageBox.Show("Endereço de Email Vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End If
                If (_ValidateEmail(recipient) = False) Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - Erro ao Enviar Documento por Email - Endereço de Email inválido.")
                    MessageBox.Show("Endereço de Email inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    failMails.Add(recipient)
                    Continue For
                End If

                ' Lines are joined with ControlChars.CrLf.
                Dim sBody As String = " Estimado Cliente " & NomeCliente & "  " & ControlChars.CrLf & _
                            "Vimos por este meio informar que procedemos à emissão do documento de extrato de valores." & ControlChars.CrLf & _
                            " Para mais informações consultar documento em anexo." & ControlChars.CrLf & ControlChars.CrLf & Verifica_Empresa.ToString & ControlChars.CrLf & _
                            "(enviado pelo software BRIROBEX GLASS®)"

                ' The body built above greets the customer by the selected row's name and ends
                ' with Verifica_Empresa's text as the signature. mailMsg starts as Nothing so that
                ' a constructor failure can be caught, for example MailMessage rejecting the From
                ' field or the address. That failure is counted against this recipient only.
                Dim mailMsg As MailMessage = Nothing
                Try
                    mailMsg = New MailMessage(_emailNotifyFrom, recipient)
                Catch ex As Exception
                    failMails.Add(recipient)
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - Erro ao Enviar Documento por Email " & ex.Message)
                    MessageBox.Show("Erro ao enviar email para (" & recipient & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End Try
                With mailMsg
                    ' Subject and body are sent as UTF-8 plain text, so the accented Portuguese
                    ' characters are encoded explicitly.
                    .Subject = "Notificação de Emissão de Documento de Extrato de Valores"
                    .Body = sBody
                    .BodyEncoding = System.Text.Encoding.UTF8
                    .IsBodyHtml = False
                    .SubjectEncoding = System.Text.Encoding.UTF8
                    .Attachments.Add(pdfAttachment)
                    If (Not IsNothing(bcc)) Then
                        .Bcc.Add(bcc)
                    End If
                    ' The Message-Id is a new GUID followed by "@" and the SMTP host, inside angle
                    ' brackets, so each message gets a distinct id.
                    .Headers.Add("Message-Id", String.Format("<{0}@{1}>", Guid.NewGuid().ToString(), _emailNotifySmtp))
                End With

                ' A fresh client is made per message with explicit credentials from the username
                ' and password fields. SSL follows the stored flag.
                Dim c As SmtpClient = New SmtpClient(_emailNotifySmtp, _emailNotifyPort)
                c.EnableSsl = _emailNotifySsl
                c.UseDefaultCredentials = False
                c.Credentials = New System.Net.NetworkCredential(_emailNotifyUsername, _emailNotifyPassword)
                Try
                    c.Send(mailMsg)
                    ' DoEvents lets the form process pending messages between sends, since this
                    ' loop runs on the UI thread.
                    Application.DoEvents()
                    sentMails.Add(recipient)
                Catch ex As Exception
                    failMails.Add(recipient)
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - Erro ao Enviar Documento por Email " & ex.Message)
                    MessageBox.Show("Erro ao enviar email para (" & recipient & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Finally
                    ' The client is disposed after each attempt, whether the send succeeded or
                    ' failed.
                    c.Dispose()
                End Try
            Next

            ' This runs after the loop so the shared attachment stayed open for every message.
            ' Disposing it releases the PDF so the Delete can succeed, and a Delete failure is
            ' ignored.
            pdfAttachment.Dispose()
            Try
                System.IO.File.Delete(pdfFile)
            Catch

            End Try
            ' Summary rules traced: 0 failed and 1 sent gives the singular success text, 0 and 3
            ' the plural, and 0 and 0 shows nothing. 1 failed with 0 sent adds no summary, since
            ' each failure already raised its own warning. 1 failed with 1 sent lists both.
            If (failMails.Count = 0) Then
                If (sentMails.Count = 1) Then
                    MessageBox.Show("email enviado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf (sentMails.Count > 1) Then
                    MessageBox.Show("emails enviados com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            ElseIf (failMails.Count = 1 AndAlso sentMails.Count <= 1) Then
                If (sentMails.Count = 0) Then

                ElseIf (sentMails.Count = 1) Then
                    MessageBox.Show(failMails.Item(0) & " - Erro!" & ControlChars.CrLf & sentMails.Item(0) & " - Sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                ' With two or more failures, or one failure and two or more successes, the summary
                ' lists every failure first, then every success.
                Dim sX As String = ""
                For Each sFail As String In failMails
                    sX = sX & sFail & " - Erro!" & ControlChars.CrLf
                Next
                For Each sSent As String In sentMails
                    sX = sX & sSent & " - Sucesso!" & ControlChars.CrLf
                Next
                MessageBox.Show(sX, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            ' The dialog was not confirmed, so nothing is sent and the temporary PDF is removed,
            ' ignoring any delete error.
            Try
                System.IO.File.Delete(pdfFile)
            Catch

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Returns the SMTP host. No return type is declared, so the result is an Object holding the
    ''' String. A failed query, or a NULL column (DBNull cannot convert to String), shows a warning
    ''' and returns the empty string. A missing row leaves ExecuteScalar's Nothing.
    ''' </summary>
    Private Function _Get_Notify_SMTP()
        Dim conn As SqlClient.SqlConnection = Nothing
        Dim ObjCmd As SqlClient.SqlCommand
        Dim strSQL As String = String.Empty
        Dim str_Conexao As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlClient.SqlConnection(str_Conexao)
            ObjCmd = New SqlClient.SqlCommand
            With ObjCmd
                .CommandType = CommandType.Text
                ' Every _Get_Notify_* call runs Get_User_Has_Email_Account, a separate query,
                ' before its own. Reading one setting therefore costs two round trips, and the
                ' table chosen can differ between calls if the flag changes.
                If (Get_User_Has_Email_Account() = True) Then
                    .CommandText = "SELECT SMTP FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT SMTP FROM CONFIGURACOES"
                End If
                .Connection = conn
            End With
            conn.Open()
            strSQL = ObjCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar servidor email de envio de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            ' Close in Finally releases the connection on both the success path and the error
            ' path.
            conn.Close()
        End Try
        Return strSQL
    End Function

    ''' <summary>
    ''' The port starts at 25 and keeps it when the query or the conversion throws, with no warning
    ''' shown. A missing row makes ExecuteScalar return Nothing, which converts to 0 rather than 25.
    ''' </summary>
    Private Function _Get_Notify_PORT() As Integer
        Dim conn As SqlClient.SqlConnection = Nothing
        Dim ObjCmd As SqlClient.SqlCommand
        Dim strSQL As Integer = 25
        Dim str_Conexao As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlClient.SqlConnection(str_Conexao)
            ObjCmd = New SqlClient.SqlCommand
            With ObjCmd
                .CommandType = CommandType.Text
                If (Get_User_Has_Email_Account() = True) Then
                    .CommandText = "SELECT SmtpPort FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT SmtpPort FROM CONFIGURACOES"
                End If
                .Connection = conn
            End With
            conn.Open()
            strSQL = ObjCmd.ExecuteScalar()
        Catch ex As Exception
        Finally
            conn.Close()
        End Try
        Return strSQL
    End Function

    ''' <summary>
    ''' A NULL column or a failed query keeps False after a warning, and a missing row also yields
    ''' False.
    ''' </summary>
    Private Function _Get_Notify_SSL() As Boolean
        Dim conn As SqlClient.SqlConnection = Nothing
        Dim ObjCmd As SqlClient.SqlCommand
        Dim strSQL As Boolean = False
        Dim str_Conexao As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlClient.SqlConnection(str_Conexao)
            ObjCmd = New SqlClient.SqlCommand
            With ObjCmd
                .CommandType = CommandType.Text
                If (Get_User_Has_Email_Account() = True) Then
                    .CommandText = "SELECT SmtpSsl FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT SmtpSsl FROM CONFIGURACOES"
                End If
                .Connection = conn
            End With
            conn.Open()
            ' The scalar is converted to Boolean, so a bit value of 1 gives True and 0 gives
            ' False.
            strSQL = ObjCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar SSL do servidor email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            conn.Close()
        End Try
        Return strSQL
    End Function


    ''' <summary>
    ''' Sender address: the employee's Email column when they have an account, otherwise
    ''' CONFIGURACOES.FROMEMAIL. The column name differs between the two tables. Error handling
    ''' matches _Get_Notify_SMTP.
    ''' </summary>
    Private Function _Get_Notify_FROMEMAIL()
        Dim conn As SqlClient.SqlConnection = Nothing
        Dim ObjCmd As SqlClient.SqlCommand
        Dim strSQL As String = String.Empty
        Dim str_Conexao As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlClient.SqlConnection(str_Conexao)
            ObjCmd = New SqlClient.SqlCommand
            With ObjCmd
                .CommandType = CommandType.Text
                If (Get_User_Has_Email_Account() = True) Then
                    .CommandText = "SELECT Email FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT FROMEMAIL FROM CONFIGURACOES"
                End If
                .Connection = conn
            End With
            conn.Open()
            strSQL = ObjCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar email de envio de email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            conn.Close()
        End Try
        Return strSQL
    End Function

    ''' <summary>
    ''' Unlike the other settings, a failure here is silent and yields the empty string, so a broken
    ''' Bcc setting never raises a warning.
    ''' </summary>
    Private Function _Get_Notify_BccEMAIL()
        Dim conn As SqlClient.SqlConnection = Nothing
        Dim ObjCmd As SqlClient.SqlCommand
        Dim strSQL As String = String.Empty
        Dim str_Conexao As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlClient.SqlConnection(str_Conexao)
            ObjCmd = New SqlClient.SqlCommand
            With ObjCmd
                .CommandType = CommandType.Text
                If (Get_User_Has_Email_Account() = True) Then
                    .CommandText = "SELECT BccEmail FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT BccEmail FROM CONFIGURACOES"
                End If
                .Connection = conn
            End With
            conn.Open()
            strSQL = ObjCmd.ExecuteScalar()
        Catch ex As Exception
            strSQL = ""
        Finally
            conn.Close()
        End Try
        Return strSQL
    End Function

    ''' <summary>
    ''' Returns the USERNAME column from whichever table the account flag selects, with the same
    ''' warning-and-empty-string handling on error.
    ''' </summary>
    Private Function _Get_Notify_USERNAME()
        Dim conn As SqlClient.SqlConnection = Nothing
        Dim ObjCmd As SqlClient.SqlCommand
        Dim strSQL As String = String.Empty
        Dim str_Conexao As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlClient.SqlConnection(str_Conexao)
            ObjCmd = New SqlClient.SqlCommand
            With ObjCmd
                .CommandType = CommandType.Text
                If (Get_User_Has_Email_Account() = True) Then
                    .CommandText = "SELECT USERNAME FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT USERNAME FROM CONFIGURACOES"
                End If
                .Connection = conn
            End With
            conn.Open()
            strSQL = ObjCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar utilizador de email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            conn.Close()
        End Try
        Return strSQL
    End Function

    ''' <summary>
    ''' Returns the USERPASS value exactly as stored, with the same table choice and error handling
    ''' as the other settings.
    ''' </summary>
    Private Function _Get_Notify_USERPASS()
        Dim conn As SqlClient.SqlConnection = Nothing
        Dim ObjCmd As SqlClient.SqlCommand
        Dim strSQL As String = String.Empty
        Dim str_Conexao As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlClient.SqlConnection(str_Conexao)
            ObjCmd = New SqlClient.SqlCommand
            With ObjCmd
                .CommandType = CommandType.Text
                If (Get_User_Has_Email_Account() = True) Then
                    .CommandText = "SELECT USERPASS FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT USERPASS FROM CONFIGURACOES"
                End If
                .Connection = conn
            End With
            conn.Open()
            strSQL = ObjCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar password email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            conn.Close()
        End Try
        Return strSQL
    End Function

    ''' <summary>
    ''' An error returns "" after a warning; a NULL EMAIL returns "". An unknown code returns
    ''' Nothing, which the caller turns into "".
    ''' </summary>
    Private Function _Get_Cliente_EMAILNOTIFICAR(ByVal CodDoc As String)
        Dim conn As SqlClient.SqlConnection = Nothing
        Dim ObjCmd As SqlClient.SqlCommand
        Dim strSQL As String = ""
        Dim str_Conexao As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlClient.SqlConnection(str_Conexao)
            ObjCmd = New SqlClient.SqlCommand
            With ObjCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT EMAIL FROM CLIENTES WHERE CODIGO_MANUAL = @CodDoc"
                ' The code goes in as a parameter, so no quote doubling is needed here, unlike in
                ' the report's CLIENTES query.
                .Parameters.AddWithValue("@CodDoc", CodDoc)
                .Connection = conn
            End With
            conn.Open()
            Dim valor As Object = ObjCmd.ExecuteScalar()
            ' The IsDBNull check stops a NULL EMAIL from hitting a DBNull-to-String conversion. A
            ' missing row yields Nothing, which passes the check and is assigned.
            If Not IsDBNull(valor) Then strSQL = valor
        Catch ex As Exception
            strSQL = ""
            MessageBox.Show("Erro ao obter email de notificação do cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            conn.Close()
        End Try
        Return strSQL
    End Function

    ''' <summary>
    ''' Looks up the same trimmed user label that the settings queries use. ISNULL maps a NULL flag
    ''' to 0, so only a missing employee row yields Nothing, which converts to False. A query error
    ''' shows a warning and also returns False.
    ''' </summary>
    Private Function Get_User_Has_Email_Account() As Boolean
        Dim conn As SqlClient.SqlConnection = Nothing
        Dim ObjCmd As SqlClient.SqlCommand
        Dim strSQL As Boolean = False
        Dim str_Conexao As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlClient.SqlConnection(str_Conexao)
            ObjCmd = New SqlClient.SqlCommand
            With ObjCmd
                .CommandType = CommandType.Text
                .CommandText = "SELECT ISNULL(HasEmailAccount, 0) FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                .Connection = conn
            End With
            conn.Open()
            strSQL = ObjCmd.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar existencia de conta de email de funcionario!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            conn.Close()
        End Try
        Return strSQL
    End Function

    Function _ValidateEmail(ByVal email As String) As Boolean
        Dim emailRegEx As New Regex("^(?<user>[^@]+)@(?<host>.+)$")
        Dim result As Match = emailRegEx.Match(email)
        Return result.Success
    End Function

    ''' <summary>
    ''' Group "0" skips all filtering. A blank group label is replaced with Integer.MaxValue's text,
    ''' so it counts as a restricted group rather than as "0".
    ''' </summary>
    Private Sub SecurityFilterRowsAccess()
        Dim ClientsGroup As String = Principal.lblClientsGroup.Text.Trim
        Dim sellerClientGroup As String = String.Empty
        If (ClientsGroup = String.Empty) Then
            ClientsGroup = Integer.MaxValue.ToString
        End If
        If (ClientsGroup <> "0") Then
            ' Users holding the "A" right for this form key keep every row. Everyone else loses
            ' the Normal menu item and is filtered.
            If (Not SecurityAppAccess("FRM.CONTAS_CORRENTES.CONTROLO_DEB_CLIENTES", "A")) Then
                Me.NormalToolStripMenuItem.Enabled = False
                ' Without a seller client list, both grids are emptied and the method stops, so no
                ' unfiltered rows stay visible.
                If (IsNothing(_sellerClientCodes)) Then
                    Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows.Clear()
                    Controlo_DEbitos_Fora_ValidadeDataGridView.Rows.Clear()
                    MessageBox.Show("Erro ao carregar clientes de vendedor!", Application.ProductName,
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Dim row As DataGridViewRow
                Dim maxRows As Integer = Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows.Count - 1
                Dim index As Integer = maxRows
                Dim maxRows2 As Integer = Controlo_DEbitos_Fora_ValidadeDataGridView.Rows.Count - 1
                Dim index2 As Integer = maxRows2
                ' Rows are walked from last to first so that Remove does not shift the indexes
                ' still to be visited. With rows 0 to 2, removing row 2 leaves rows 0 and 1 where
                ' they were.
                While (index >= 0)
                    row = Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(index)
                    ' The row's Codigo cell text must appear in _sellerClientCodes for the row to
                    ' stay.
                    If (Not _sellerClientCodes.Contains(Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows(index).Cells("Codigo").Value.ToString())) Then
                        Controlo_DEbitos_Dentro_ValidadeDataGridView.Rows.Remove(row)
                    End If
                    index -= 1
                End While
                Dim row2 As DataGridViewRow
                ' Same backward pass for the second grid, using its own index, which was captured
                ' before any removal.
                While (index2 >= 0)
                    row2 = Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(index2)
                    If (Not _sellerClientCodes.Contains(Controlo_DEbitos_Fora_ValidadeDataGridView.Rows(index2).Cells("Codigo").Value.ToString())) Then
                        Controlo_DEbitos_Fora_ValidadeDataGridView.Rows.Remove(row2)
                    End If
                    index2 -= 1
                End While
            End If
        End If
    End Sub

End Class
