' Emails one supplier payment document as a PDF, and reads the mail server settings used for such
' notifications. The send routine takes the selected grid row and picks a FastReport template from
' its payment type. It points the report at that payment's header and lines, exports a PDF to the
' temp folder, has the user confirm the addresses, and sends one message per address with a shared
' attachment. It then deletes the file and shows a summary. Each _Get_Notify_* function runs one
' scalar query, against either the current user's FUNCIONARIOS row or CONFIGURACOES, and falls
' back to a default on failure; the send routine itself reads the _emailNotify* fields.
Imports System.IO
Imports System.Net.Mail
Imports BrirobexComponents

Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Variaveis"

#End Region

#Region "Funções e Rotinas"

    ''' <summary>
    ''' Emails the selected payment as a PDF. It runs only in Master mode (the list), needs a selected
    ''' row and stops for cancelled payments. It exports to the temp folder, lets the user confirm
    ''' the addresses, then sends one message per address.
    ''' </summary>
    Private Sub _Envia_Pagamento_Email()

        'Verifica Modo do Form
        If _formMode <> FormModeEnum.Master Then Exit Sub

        ' CurrentRow is Nothing when the grid has no row selected, so there is nothing to send.
        If IsNothing(DgvPagamentos.CurrentRow) Then Exit Sub

        'Verifica se está anulado!
        If DgvPagamentos.CurrentRow.Cells("PaymentStatus").Value.ToString = "A" Then  ' Se estiver anulado sai
            ' Status "A" marks a cancelled payment, which is reported and never emailed.
            MessageBox.Show("O pagamento está anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        'Obtêm Código de Pagamento
        Dim _idPayment As Long = 0
        Try
            ' CLng throws on DBNull or non-numeric cell values, and the catch handles that. The
            ' resulting Long is later concatenated into both report queries.
            _idPayment = CLng(DgvPagamentos.CurrentRow.Cells("Codigo_Auto").Value)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - ERRO - " & "Erro ao obter id de pagamento!")
            MessageBox.Show("Erro ao obter id de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Obtêm Tipo de Documento
        Dim _PType As String = 0
        Try
            _PType = DgvPagamentos.CurrentRow.Cells("Tipo").Value
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - ERRO - " & "Erro ao obter tipo de pagamento!")
            MessageBox.Show("Erro ao obter tipo de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Obtêm Código de Fornecedor
        Dim supplierID As String
        Try
            supplierID = CStr(DgvPagamentos.CurrentRow.Cells("Cod_Fornecedor").Value)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - ERRO - " & "Erro ao obter código de fornecedor!")
            MessageBox.Show("Erro ao obter código de fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Obtêm Nome de Fornecedor
        Dim supplierName As String = ""
        Try
            supplierName = CStr(DgvPagamentos.CurrentRow.Cells("Nome_Fornecedor").Value)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - ERRO - " & "Erro ao obter nome de fornecedor!")
            MessageBox.Show("Erro ao obter nome de fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Obtêm Código de Pagmaneto
        Dim PNumber As String = 0
        Try
            PNumber = CStr(DgvPagamentos.CurrentRow.Cells("Codigo").Value)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - ERRO - " & "Erro ao obter código de pagamento!")
            MessageBox.Show("Erro ao obter código de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        ' Only these eight type codes are matched, exactly and case-sensitively. For example, Tipo
        ' "C" gives <Reports setting>\Pagamentos_Auto_FORN_Cheque.frx. Any other code, including
        ' the "0" default, leaves ReportFile empty, so Load below throws and the "report file not
        ' found" message is shown.
        Dim ReportFile As String = String.Empty
        If _PType = "N" Then ReportFile = My.Settings.Reports.ToString + "\Pagamentos_Auto_FORN_Nume.frx"
        If _PType = "C" Then ReportFile = My.Settings.Reports.ToString + "\Pagamentos_Auto_FORN_Cheque.frx"
        If _PType = "T" Then ReportFile = My.Settings.Reports.ToString + "\Pagamentos_Auto_FORN_Transf.frx"
        If _PType = "L" Then ReportFile = My.Settings.Reports.ToString + "\Pagamentos_Auto_FORN_Letras.frx"
        If _PType = "D" Then ReportFile = My.Settings.Reports.ToString + "\Pagamentos_Auto_FORN_DBConta.frx"
        If _PType = "E" Then ReportFile = My.Settings.Reports.ToString + "\Pagamentos_Auto_FORN_ECContas.frx"
        If _PType = "P" Then ReportFile = My.Settings.Reports.ToString + "\Pagamentos_Auto_FORN_PgConta.frx"
        If _PType = "M" Then ReportFile = My.Settings.Reports.ToString + "\Pagamentos_Auto_FORN_MB.frx"

        'Cria Report Object
        Dim _Report As New FastReport.Report

        ' Carrega relatorio
        Try
            _Report.Load(ReportFile)

            ' Every connection saved in the template is redirected to the application's connection
            ' string, so the report reads the current database whatever the .frx was designed
            ' against.
            For _i As Integer = 0 To _Report.Dictionary.Connections.Count - 1 : _Report.Dictionary.Connections(_i).ConnectionString = My.Settings.BrirobexConnectionString : Next
        Catch
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - ERRO - " & "Ficheiro de relatório não encontrado!")
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        Try
            ' The header query returns the payment's header row plus VPendenteSum, the total of
            ' VPendente over its lines. ISNULL turns a payment with no lines into 0 rather than
            ' NULL.
            Dim _sql1 As String = "SELECT *, " &
            "(SELECT ISNULL(SUM(VPendente), 0) FROM PAGAMENTO_AUTO_FORN_LN WHERE Codigo = PAGAMENTO_AUTO_FORN_CB.Codigo_Auto) AS VPendenteSum " &
            "FROM pagamento_auto_forn_cb WHERE codigo_auto = " & _idPayment
            ' The lines are filtered by the header id held in their codigo column and listed in
            ' codigo_auto order.
            Dim _sql2 As String = "SELECT * FROM pagamento_auto_forn_ln WHERE codigo = " & _idPayment & " ORDER BY codigo_auto"

            'Atualiza RelDataSource
            Dim RelDataSource As FastReport.Data.TableDataSource = _Report.GetDataSource("PAGAMENTO_AUTO_FORN_CB")
            ' If the template lacks either data source name, setting SelectCommand fails, and the
            ' catch reports the fields as missing.
            Dim RelDataSourceLines As FastReport.Data.TableDataSource = _Report.GetDataSource("PAGAMENTO_AUTO_FORN_LN")

            RelDataSource.SelectCommand = _sql1
            RelDataSourceLines.SelectCommand = _sql2
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - ERRO - " & "Campos do relatório não encontrados!")
            MessageBox.Show("Campos do relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Marca d'agua
        Dim _Watermark As New FastReport.Watermark
        ' The watermark image from Get_Imagem_Doc is stretched over the page and is attached only
        ' to the first page of the template.
        _Watermark.Enabled = True
        _Watermark.ImageSize = FastReport.WatermarkImageSize.Stretch
        _Watermark.Image = Get_Imagem_Doc()
        DirectCast(_Report.Pages(0), FastReport.ReportPage).Watermark = _Watermark

        ' Prepare runs the queries and builds the pages. It must come after the SelectCommand and
        ' watermark changes, because the export uses the prepared result.
        _Report.Prepare()

        Dim expSis As New FastReport.Export.Pdf.PDFExport

        ' The file is named after the payment number, with spaces turned into underscores and
        ' slashes into hyphens, so the number stays a single file name. For example, "PG 12/5"
        ' becomes PG_12-5.pdf in the temp folder.
        Dim archive As String = Path.Combine(Path.GetTempPath, PNumber.Replace(" ", "_").Replace("/", "-") & ".pdf")
        Try
            ' Any file left from an earlier run is removed first; errors are ignored here and left
            ' for the export to surface.
            File.Delete(archive)
        Catch
        End Try

        Try
            expSis.Export(_Report, archive)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "Erro ao Enviar Documento por Email - gerar anexo - " & ex.Message)
            MessageBox.Show("Erro ao gerar anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Finally
            ' The Finally releases the report and the exporter on both paths, including the Exit
            ' Sub in the catch above.
            _Report.Clear()
            _Report.Dispose()
            _Report = Nothing
            expSis.Clear()
            expSis.Dispose()
            expSis = Nothing
        End Try

        'Obtêm Emails do Fornecedor
        Dim supplierEmails As String = CStr(_Get_Fornecedor_EMAILNOTIFICAR(PNumber))
        If IsNothing(supplierEmails) Then
            supplierEmails = ""
        Else
            supplierEmails = supplierEmails.ToString.Trim.Replace(" ", "").Replace(",", ";")
        End If

        ' The dialog is prefilled with the normalised list, and only OK continues. The text the
        ' user edits replaces the list without being normalised again, so only ";" separates
        ' addresses below.
        Dim _EnderecosEmail As New EnderecosEmail(supplierEmails)
        If _EnderecosEmail.ShowDialog = DialogResult.OK Then
            supplierEmails = _EnderecosEmail.TextBox1.Text

            ' One Attachment instance is shared by every message. Each message clears its
            ' attachment collection before it is disposed, which keeps this attachment usable for
            ' the next recipient. It is disposed once, after the loop.
            Dim _attachment As New System.Net.Mail.Attachment(archive, "application/pdf")
            Dim _disposition As System.Net.Mime.ContentDisposition = _attachment.ContentDisposition
            Try
                ' The temp file's timestamps are copied into the Content-Disposition header of the
                ' attachment.
                _disposition.CreationDate = File.GetCreationTime(archive)
                _disposition.ModificationDate = File.GetLastWriteTime(archive)
                _disposition.ReadDate = File.GetLastAccessTime(archive)
            Catch ex As Exception
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "Erro ao Enviar Documento por Email - atualizar metadados do anexo - " & ex.Message)
                MessageBox.Show("Erro ao atualizar metadados do anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                _attachment.Dispose()
                Exit Sub
            End Try

            Dim _succEmail As New List(Of String) : Dim _failEmail As New List(Of String)

            Dim _bccAddressEmail As MailAddress = Nothing
            ' A Bcc is added only when the setting is non-blank and passes _ValidateEmail; the
            ' same address is then copied on every message.
            If _emailNotifyBcc.Trim.Length > 0 AndAlso _ValidateEmail(_emailNotifyBcc) Then _bccAddressEmail = New MailAddress(_emailNotifyBcc)

            For Each DestinatarioMail As String In supplierEmails.Split(";")

                DestinatarioMail = DestinatarioMail.Trim

                ' An empty or invalid entry ends the whole routine. Earlier recipients have
                ' already been sent to, and no summary is shown.
                If DestinatarioMail.Length = 0 Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "Erro ao Enviar Documento por Email - Endereço de Email Vazio.")
                    MessageBox.Show("Endereço de Email Vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    _attachment.Dispose()
                    Exit Sub
                End If
                If Not _ValidateEmail(DestinatarioMail) Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "Erro ao Enviar Documento por Email - Endereço de Email inválido.")
                    MessageBox.Show("Endereço de Email inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    _attachment.Dispose()
                    Exit Sub
                End If

                ' The plain-text body separates lines with an LF followed by a CR. It names the
                ' supplier and the payment number and ends with the Verifica_Empresa text.
                Dim _aux As String = " Estimado Fornecedor " & supplierName & "  " & ControlChars.Lf & Chr(13) & "Vimos por este meio informar que procedemos à emissão do documento de pagamento N.º " & PNumber & "" & ControlChars.Lf & Chr(13) & " Para mais informações consultar documento em anexo." & ControlChars.Lf & Chr(13) & ControlChars.Lf & Chr(13) & Verifica_Empresa.ToString & ControlChars.Lf & Chr(13) & "(enviado pelo software BRIROBEX GLASS®)"

                Dim msg As New MailMessage(_emailNotifyFrom, DestinatarioMail)
                With msg
                    .Subject = "Notificação de Emissão de Documento"
                    .Body = _aux
                    .BodyEncoding = System.Text.Encoding.UTF8
                    .IsBodyHtml = False
                    .SubjectEncoding = System.Text.Encoding.UTF8
                    .Attachments.Add(_attachment)
                    If Not IsNothing(_bccAddressEmail) Then .Bcc.Add(_bccAddressEmail)
                    ' The Message-Id combines a fresh GUID with the SMTP host name, so each
                    ' message gets its own id.
                    .Headers.Add("Message-Id", String.Format("<{0}@{1}>", System.Guid.NewGuid.ToString, _emailNotifySmtp))
                End With
                ' A new client is built for each recipient, using explicit credentials from the
                ' fields instead of the Windows login.
                Dim sc As New SmtpClient(_emailNotifySmtp, _emailNotifyPort)
                sc.EnableSsl = _emailNotifySsl
                sc.UseDefaultCredentials = False
                sc.Credentials = New System.Net.NetworkCredential(_emailNotifyUsername, _emailNotifyPassword)
                Try
                    ' A send failure is logged, shown and recorded in _failEmail, and the loop
                    ' goes on to the next address. DoEvents lets the form repaint between sends.
                    sc.Send(msg)
                    System.Windows.Forms.Application.DoEvents()
                    _succEmail.Add(DestinatarioMail)
                Catch ex As Exception
                    _failEmail.Add(DestinatarioMail)

                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - " & "Erro ao Enviar Documento por Email " & ex.Message)
                    MessageBox.Show("Erro ao enviar email para (" + DestinatarioMail + ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                End Try
                ' Clearing the collection first stops msg.Dispose from disposing the shared
                ' attachment.
                msg.Attachments.Clear()
                msg.Dispose()
                sc.Dispose()

            Next

            ' Disposing the attachment releases its hold on the PDF, so the delete that follows
            ' can remove it; a failed delete is ignored.
            _attachment.Dispose()
            Try
                File.Delete(archive)
            Catch
            End Try

            ' The summary depends on the counts. Zero failures with 1 or more successes gives a
            ' singular or plural success box.
            If _failEmail.Count = 0 Then
                If _succEmail.Count = 1 Then
                    MessageBox.Show("email enviado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf _succEmail.Count > 1 Then
                    MessageBox.Show("emails enviados com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            ElseIf _failEmail.Count = 1 Then

                ' With one failure and no successes the summary is skipped; the per-address error
                ' box has already named that address.
                If _succEmail.Count = 0 Then
                Else
                    ' The join puts " - Sucesso!" between successes, and the trailing literal adds
                    ' it to the last one. So 1 failure and 2 successes shows "f - Erro!", "s1 -
                    ' Sucesso!" and "s2 - Sucesso!" on separate lines.
                    MessageBox.Show(_failEmail.Item(0) + " - Erro!" + ControlChars.CrLf + String.Join(" - Sucesso!" & ControlChars.CrLf, _succEmail) + " - Sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Else

                ' With two or more failures, all failures are listed first and then all successes,
                ' each with its own tag.
                Dim _aux As String = ""
                For Each _failEmailAux As String In _failEmail : _aux += _failEmailAux & " - " & "Erro!" & ControlChars.CrLf : Next
                For Each _succEmailAux As String In _succEmail : _aux += _succEmailAux & " - " & "Sucesso!" & ControlChars.CrLf : Next

                MessageBox.Show(_aux, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns the SMTP host as Object, since no return type is declared. If the query throws, a
    ''' warning is shown and the empty string is kept.
    ''' </summary>
    Private Function _Get_Notify_SMTP()
        Dim SQLConn As SqlClient.SqlConnection = Nothing
        Dim _smtp As String = String.Empty
        Dim _BrirobexConnectionString As String = My.Settings.BrirobexConnectionString

        Try
            SQLConn = New SqlClient.SqlConnection(_BrirobexConnectionString)
            Dim comm As New SqlClient.SqlCommand

            With comm
                .CommandType = CommandType.Text
                ' When Get_User_Has_Email_Account returns True, the value comes from the
                ' FUNCIONARIOS row whose Apelido matches the trimmed user name in
                ' Principal.lblUser; otherwise it comes from CONFIGURACOES. Every _Get_Notify_*
                ' function below uses this same choice.
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT SMTP FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT SMTP FROM CONFIGURACOES"
                End If
                .Connection = SQLConn
            End With

            SQLConn.Open()

            _smtp = comm.ExecuteScalar()

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar servidor email de envio de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            SQLConn.Close()
        End Try
        Return _smtp
    End Function

    ''' <summary>
    ''' Returns the SMTP port, keeping 25 without any message when the query throws.
    ''' </summary>
    Private Function _Get_Notify_PORT() As Integer
        Dim SQLConn As SqlClient.SqlConnection = Nothing
        Dim _port As Integer = 25
        Dim _BrirobexConnectionString As String = My.Settings.BrirobexConnectionString

        Try
            SQLConn = New SqlClient.SqlConnection(_BrirobexConnectionString)
            Dim comm As New SqlClient.SqlCommand

            With comm
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT SmtpPort FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT SmtpPort FROM CONFIGURACOES"
                End If
                .Connection = SQLConn
            End With

            SQLConn.Open()

            ' A query that finds no row returns Nothing, and VB converts that to 0 here, not 25. A
            ' DBNull value fails the conversion and keeps 25.
            _port = comm.ExecuteScalar()

        Catch ex As Exception
        Finally
            SQLConn.Close()
        End Try
        Return _port
    End Function

    ''' <summary>
    ''' Returns whether SSL is used, converting the SmtpSsl scalar to Boolean.
    ''' </summary>
    Private Function _Get_Notify_SSL() As Boolean
        Dim SQLConn As SqlClient.SqlConnection = Nothing
        ' False is kept when the query throws, after a warning.
        Dim _ssl As Boolean = False
        Dim _BrirobexConnectionString As String = My.Settings.BrirobexConnectionString

        Try
            SQLConn = New SqlClient.SqlConnection(_BrirobexConnectionString)
            Dim comm As New SqlClient.SqlCommand

            With comm
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT SmtpSsl FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT SmtpSsl FROM CONFIGURACOES"
                End If
                .Connection = SQLConn
            End With

            SQLConn.Open()

            _ssl = comm.ExecuteScalar()

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar SSL do servidor email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            SQLConn.Close()
        End Try
        Return _ssl
    End Function

    ''' <summary>
    ''' Returns the sender address: the user's own Email column, or FROMEMAIL from CONFIGURACOES. On
    ''' failure it shows a warning and returns the empty string.
    ''' </summary>
    Private Function _Get_Notify_FROMEMAIL()
        Dim SQLConn As SqlClient.SqlConnection = Nothing
        Dim _fromemail As String = String.Empty
        Dim _BrirobexConnectionString As String = My.Settings.BrirobexConnectionString

        Try
            SQLConn = New SqlClient.SqlConnection(_BrirobexConnectionString)
            Dim comm As New SqlClient.SqlCommand

            With comm
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT Email FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT FROMEMAIL FROM CONFIGURACOES"
                End If
                .Connection = SQLConn
            End With

            SQLConn.Open()

            _fromemail = comm.ExecuteScalar()

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar email de envio de email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            SQLConn.Close()
        End Try
        Return _fromemail
    End Function

    ''' <summary>
    ''' Returns the Bcc address, turning any failure into an empty string without a message. The
    ''' send routine then treats a blank or invalid value as "no Bcc".
    ''' </summary>
    Private Function _Get_Notify_BccEMAIL()
        Dim SQLConn As SqlClient.SqlConnection = Nothing
        Dim _BccEmail As String = String.Empty
        Dim _BrirobexConnectionString As String = My.Settings.BrirobexConnectionString

        Try
            SQLConn = New SqlClient.SqlConnection(_BrirobexConnectionString)
            Dim comm As New SqlClient.SqlCommand

            With comm
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT BccEmail FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT BccEmail FROM CONFIGURACOES"
                End If
                .Connection = SQLConn
            End With

            SQLConn.Open()

            _BccEmail = comm.ExecuteScalar()

        Catch ex As Exception
            _BccEmail = ""
        Finally
            SQLConn.Close()
        End Try
        Return _BccEmail
    End Function

    ''' <summary>
    ''' Returns the SMTP user name from the same source choice. On failure it shows a warning and
    ''' returns the empty string.
    ''' </summary>
    Private Function _Get_Notify_USERNAME()
        Dim SQLConn As SqlClient.SqlConnection = Nothing
        Dim _SmtpUsername As String = String.Empty
        Dim _BrirobexConnectionString As String = My.Settings.BrirobexConnectionString

        Try
            SQLConn = New SqlClient.SqlConnection(_BrirobexConnectionString)
            Dim comm As New SqlClient.SqlCommand

            With comm
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT USERNAME FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT USERNAME FROM CONFIGURACOES"
                End If
                .Connection = SQLConn
            End With

            SQLConn.Open()

            _SmtpUsername = comm.ExecuteScalar()

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar utilizador de email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            SQLConn.Close()
        End Try
        Return _SmtpUsername
    End Function

#End Region

End Class
