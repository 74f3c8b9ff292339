' Emails an automatic customer payment document as a PDF and reads the mail settings used for
' notifications. The send routine takes the selected grid row, picks a FastReport template by the
' payment type letter, points its data sources at queries built from the row's payment id and
' customer code, exports a temporary PDF, lets the user confirm the recipient list, then sends one
' message per address and summarises the outcome. The five getters each query either the current
' user's FUNCIONARIOS row or CONFIGURACOES, as Get_User_Has_Email_Account decides, and fall back
' to a default value when the query fails.
Imports System.IO
Imports System.Data.SqlClient
Imports BrirobexComponents
Imports FastReport
Imports FastReport.Data
Imports FastReport.Export.Pdf
Imports System.Net.Mail

Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits DevComponents.DotNetBar.Office2007Form

    '----------------------------------------------------------------------------------------------
    ' VARIÁVEIS 
    '----------------------------------------------------------------------------------------------

    '----------------------------------------------------------------------------------------------
    ' ENVIAR EMAIL
    '----------------------------------------------------------------------------------------------
    Private Sub _Envia_Pagamento_Email()
        ' Sending only happens in Master mode (the payment list). Other modes return without any message.
        If _formMode <> FormModeEnum.Master Then
            Return
        End If

        ' With an empty grid there is no current row, so the routine stops quietly before any cell
        ' is read.
        If IsNothing(DgvPagamentos.CurrentRow) Then
            Return
        End If

        'Verifica se o documento está anulado/cancelado
        If DgvPagamentos.CurrentRow.Cells.Item("PaymentStatus").Value.ToString = "A" Then
            MessageBox.Show("O pagamento está anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        's_X#0.3201

        'Tenta obter o id do pagamento automático a cliente atual
        Dim _pagamentoId As Long = 0I
        ' Each cell read below sits in its own Try, so the log line and message name the exact
        ' field that failed. A value that cannot be converted, such as DBNull in Codigo_Auto,
        ' lands in the Catch and ends the routine before any report work starts.
        Try
            _pagamentoId = CType(DgvPagamentos.CurrentRow.Cells("Codigo_Auto").Value, Long)
        Catch ex As Exception
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter id de pagamento!")
            MessageBox.Show("Erro ao obter id de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Tenta obter o tipo de pagamento a adicionar
        Dim tipo As String = 0I
        Try
            tipo = CType(DgvPagamentos.CurrentRow.Cells("Tipo").Value, String)
        Catch ex As Exception
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter tipo de pagamento!")
            MessageBox.Show("Erro ao obter tipo de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Tenta obter o código de cliente
        Dim _clienteCodigoManual As String
        Dim _clienteNome As String

        ' This default is either overwritten by the cell value or the routine exits, so the "0"
        ' never reaches the customer query.
        _clienteCodigoManual = "0"
        Try
            _clienteCodigoManual = CType(DgvPagamentos.CurrentRow.Cells("Cod_Cliente").Value, String)
        Catch ex As Exception
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter código de cliente!")
            MessageBox.Show("Erro ao obter código de cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        _clienteNome = ""
        Try
            _clienteNome = CType(DgvPagamentos.CurrentRow.Cells("Nome_Cliente").Value, String)
        Catch ex As Exception
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter nome de cliente!")
            MessageBox.Show("Erro ao obter nome de cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Tenta obter o código de documento
        Dim _documentoCodigo As String = 0
        Try
            _documentoCodigo = CType(DgvPagamentos.CurrentRow.Cells("Codigo").Value, String)
        Catch ex As Exception
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Erro ao obter código de pagamento!")
            MessageBox.Show("Erro ao obter código de pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Descobre qual o tipo de pagamento para usar o relatório correcto
        Dim pathReport As String = String.Empty
        ' The payment type letter selects one of eight templates in the folder from
        ' My.Settings.Reports. For example, tipo "C" with a Reports folder of C:\R gives
        ' C:\R\Pagamentos_Auto_Cli_Cheque.frx. Any other letter leaves pathReport empty for the
        ' Load below.
        If tipo = "N" Then
            pathReport = String.Format("{0}\Pagamentos_Auto_cli_Nume.frx", My.Settings.Reports.ToString)
        ElseIf tipo = "C" Then
            pathReport = String.Format("{0}\Pagamentos_Auto_Cli_Cheque.frx", My.Settings.Reports.ToString)
        ElseIf tipo = "T" Then
            pathReport = String.Format("{0}\Pagamentos_Auto_Cli_Transf.frx", My.Settings.Reports.ToString)
        ElseIf tipo = "L" Then
            pathReport = String.Format("{0}\Pagamentos_Auto_Cli_Letras.frx", My.Settings.Reports.ToString)
        ElseIf tipo = "D" Then
            pathReport = String.Format("{0}\Pagamentos_Auto_Cli_DBConta.frx", My.Settings.Reports.ToString)
        ElseIf tipo = "E" Then
            pathReport = String.Format("{0}\Pagamentos_Auto_Cli_ECContas.frx", My.Settings.Reports.ToString)
        ElseIf tipo = "P" Then
            pathReport = String.Format("{0}\Pagamentos_Auto_Cli_PgConta.frx", My.Settings.Reports.ToString)
        ElseIf tipo = "M" Then
            pathReport = String.Format("{0}\Pagamentos_Auto_Cli_MB.frx", My.Settings.Reports.ToString)
        End If

        Dim _report As New FastReport.Report

        'Carrega o ficheiro de relatório FastRepor
        Try
            _report.Load(pathReport)

            ' Every connection stored in the template is repointed to the application's connection
            ' string, so the report reads the same database as the form whatever the .frx file
            ' held.
            For i As Integer = 0 To _report.Dictionary.Connections.Count - 1
                _report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            'Erro ao carregar ficheiro de relatório
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Ficheiro de relatório não encontrado!")
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Actualiza os comandos SQL
        Try
            ' These four SELECTs replace the queries saved in the template. The document, header
            ' and line queries are filtered by the payment id taken from Codigo_Auto. The header
            ' matches it on codigo_auto and the lines match it on codigo.
            Dim sqlDocumentoCmd As String = "SELECT vwcd.* " & _
                                    "FROM VW_Cabec_Docs vwcd " & _
                                    "LEFT OUTER JOIN Pagamento_Auto_Cli_Ln pln " & _
                                    "ON vwcd.Codigo = pln.Cod_Recibo " & _
                                    "WHERE pln.Codigo = " & _pagamentoId & _
                                    "ORDER BY vwcd.Codigo_Auto"
            ' Single quotes in the customer code are doubled for the SQL literal. For example, O'B
            ' becomes 'O''B'.
            Dim sqlClienteCmd As String = "SELECT * FROM Clientes " & _
                                            "WHERE Codigo_Manual = '" & _clienteCodigoManual.Replace("'", "''") & "'"

            ' VPendenteSum adds VPendente over every line whose Codigo equals the header's
            ' Codigo_Auto, and ISNULL turns a header without lines into 0. For example, two lines
            ' of 10.00 and 5.50 give 15.50.
            Dim sqlPagamentoCbCmd As String = "SELECT *, " & _
                                        "(SELECT ISNULL(SUM(VPendente), 0) FROM PAGAMENTO_AUTO_CLI_LN WHERE Codigo = PAGAMENTO_AUTO_CLI_CB.Codigo_Auto) AS VPendenteSum " & _
                                        "FROM pagamento_auto_cli_cb WHERE codigo_auto = " & _pagamentoId

            Dim sqlPagamentoLnCmd As String = "SELECT * FROM pagamento_auto_cli_ln WHERE codigo = " & _pagamentoId & " ORDER BY codigo_auto"

            ' These four names have to match data sources defined in every template chosen above.
            ' Any failure while looking them up or assigning the commands goes to the Catch below.
            Dim DOCUMENTO_CB As TableDataSource = _report.GetDataSource("DOCUMENTO_CB")
            Dim _CLIENTES As TableDataSource = _report.GetDataSource("CLIENTES")
            Dim PAGAMENTO_AUTO_CLI_CB As TableDataSource = _report.GetDataSource("PAGAMENTO_AUTO_CLI_CB")
            Dim PAGAMENTO_AUTO_CLI_LN As TableDataSource = _report.GetDataSource("PAGAMENTO_AUTO_CLI_LN")

            DOCUMENTO_CB.SelectCommand = sqlDocumentoCmd
            _CLIENTES.SelectCommand = sqlClienteCmd
            PAGAMENTO_AUTO_CLI_CB.SelectCommand = sqlPagamentoCbCmd
            PAGAMENTO_AUTO_CLI_LN.SelectCommand = sqlPagamentoLnCmd

        Catch
            'Erro ao carregar campos do relatório
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - " & "Campos do relatório não encontrados!")
            MessageBox.Show("Campos do relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try

        'Adiciona marca de àgua ao relatório
        Dim _watermark As New FastReport.Watermark()
        ' The watermark is set on the first page only and before Prepare, so it is part of the
        ' rendered output that is exported.
        _watermark.Enabled = True
        _watermark.ImageSize = WatermarkImageSize.Stretch
        _watermark.Image = Funcoes_Partilhadas.Get_Imagem_Doc()
        CType(_report.Pages(0), ReportPage).Watermark = _watermark

        'Prepara o relatório para ser processado
        _report.Prepare()

        'Gera o documento de relatório para enviar por Email
        Dim pagamentoPDFReport = New PDFExport

        ' The temporary file is named after the document code, with spaces turned into underscores
        ' and slashes into hyphens. For example, "PAG A/15" becomes PAG_A-15.pdf in the user's
        ' temp folder.
        Dim _pagamentoPdfFileName = Path.Combine(Path.GetTempPath(), _documentoCodigo.Replace(" ", "_").Replace("/", "-") & ".pdf")

        'Apaga relatório temporário anterior caso exista
        Try
            ' This clears a leftover file of the same name from an earlier send. Any error here is
            ' ignored and the export below simply overwrites or fails on its own.
            File.Delete(_pagamentoPdfFileName)
        Catch
        End Try

        'Cria relatório temporário
        Try
            pagamentoPDFReport.Export(_report, _pagamentoPdfFileName)
        Catch ex As Exception
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Erro ao Enviar Documento por Email - gerar anexo - " & ex.Message)
            MessageBox.Show("Erro ao gerar anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Finally
            ' The Finally releases the report and the exporter on both success and failure. The
            ' PDF file written to disk stays, and it is what gets attached below.
            _report.Clear()
            _report.Dispose()
            _report = Nothing

            pagamentoPDFReport.Clear()
            pagamentoPDFReport.Dispose()
            pagamentoPDFReport = Nothing
        End Try


        's_X#0.1101
        '   email do cliente
        '----------------------------------------------------
        Dim _clienteEmail As String
        _clienteEmail = CType(_Get_Cliente_EMAILNOTIFICAR(_documentoCodigo), String)
        If IsNothing(_clienteEmail) Then
            _clienteEmail = ""
        Else
            _clienteEmail = _clienteEmail.ToString.Trim().Replace(" ", "").Replace(",", ";")
        End If
        Dim _frmEmails As New EnderecosEmail(_clienteEmail)
        ' The user can edit the list in the dialog. Any result other than OK skips sending and
        ' every notification that follows.
        If _frmEmails.ShowDialog() = DialogResult.OK Then
            _clienteEmail = _frmEmails.TextBox1.Text


            'Prepara o anexo de factura
            '----------------------------------------------------
            Dim attachedPdf As New Attachment(_pagamentoPdfFileName, "application/pdf")
            Dim pdfContentDisposition As System.Net.Mime.ContentDisposition = attachedPdf.ContentDisposition

            Try
                ' The file's timestamps are copied into the Content-Disposition header. If that
                ' fails, the attachment is released and the temporary file deleted before the
                ' routine leaves.
                pdfContentDisposition.CreationDate = File.GetCreationTime(_pagamentoPdfFileName)
                pdfContentDisposition.ModificationDate = File.GetLastWriteTime(_pagamentoPdfFileName)
                pdfContentDisposition.ReadDate = File.GetLastAccessTime(_pagamentoPdfFileName)
            Catch ex As Exception
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Erro ao Enviar Documento por Email - atualizar metadados do anexo - " & ex.Message)
                MessageBox.Show("Erro ao atualizar metadados do anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                attachedPdf.Dispose()
                Try
                    File.Delete(_pagamentoPdfFileName)
                Catch
                End Try
                Exit Sub
            End Try


            'Envia o email para o(s) endereço(s) indicado(s)
            '----------------------------------------------------
            Dim _emailsSent As New List(Of String)
            Dim _emailsWithErrors As New List(Of String)

            Dim bccAddress As System.Net.Mail.MailAddress = Nothing
            ' The Bcc address is built once for all messages, and only when _emailNotifyBcc is
            ' non-blank and passes _ValidateEmail. Otherwise messages go out without a Bcc.
            If _emailNotifyBcc.Trim().Length > 0 AndAlso _ValidateEmail(_emailNotifyBcc) Then
                bccAddress = New System.Net.Mail.MailAddress(_emailNotifyBcc)
            End If

            ' Each address gets its own message and SMTP connection. An empty entry (from ";;" or
            ' a trailing ";") or an invalid one is skipped, and later addresses are still tried.
            For Each clienteEmail As String In _clienteEmail.Split(CType(";", Char()))
                clienteEmail = clienteEmail.Trim()

                'Encontrou um email vazio
                If clienteEmail.Length = 0 Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Erro ao Enviar Documento por Email - Endereço de Email Vazio.")
                    MessageBox.Show("Endereço de Email Vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Continue For
                End If

                'Email inválido
                If Not _ValidateEmail(clienteEmail) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Erro ao Enviar Documento por Email - Endereço de Email inválido.")
                    MessageBox.Show("Endereço de Email inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Invalid addresses are counted as errors for the final summary. Empty entries
                    ' are only warned about and end up in neither list.
                    _emailsWithErrors.Add(clienteEmail)
                    Continue For
                End If

                'Email válido
                'Envia o email
                '---------------------------------
                Dim _emailBody As String = " Estimado Cliente " & _clienteNome & _
                                        "  " + vbCrLf + "Vimos por este meio informar que procedemos à emissão do " + _
                                            "documento de pagamento N.º " & _documentoCodigo + vbCrLf + _
                                            " Para mais informações consultar documento em anexo." + vbCrLf + _
                                            vbCrLf & Funcoes_Partilhadas.Verifica_Empresa().ToString & vbCrLf + "(enviado pelo software BRIROBEX GLASS®)"

                Dim mail As New MailMessage(_emailNotifyFrom, clienteEmail)

                With mail
                    .Subject = "Notificação de Emissão de Documento"
                    .Body = _emailBody
                    .BodyEncoding = System.Text.Encoding.UTF8
                    .IsBodyHtml = False
                    .SubjectEncoding = System.Text.Encoding.UTF8

                    'Adiciona assinatura PDF do documento
                    .Attachments.Add(attachedPdf)

                    ' Adiciona o correio electrónico da empresa (configurações como BCC)
                    If Not IsNothing(bccAddress) Then
                        .Bcc.Add(bccAddress)
                    End If

                    ' A new GUID joined to the SMTP host name gives each message its own id, in
                    ' the form <guid@host>.
                    .Headers.Add("Message-Id", String.Format("<{0}@{1}>", Guid.NewGuid().ToString(), _emailNotifySmtp))
                End With

                'Configura o objecto SmtpClient
                Dim smtpClient As New SmtpClient(_emailNotifySmtp, CType(_emailNotifyPort, Integer))
                smtpClient.EnableSsl = CType(_emailNotifySsl, Boolean)
                smtpClient.UseDefaultCredentials = False
                smtpClient.Credentials = New System.Net.NetworkCredential(_emailNotifyUsername, _emailNotifyPassword)

                'Envia o email
                Try
                    smtpClient.Send(mail)

                    ' DoEvents lets the form repaint between sends, since each SMTP call blocks
                    ' the UI thread.
                    System.Windows.Forms.Application.DoEvents()

                    ' An address is recorded as sent only after Send returns without an exception.
                    _emailsSent.Add(clienteEmail)

                Catch ex As Exception
                    'Regista o erro e notifica o utilizador
                    _emailsWithErrors.Add(clienteEmail)
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Erro ao Enviar Documento por Email " + ex.Message)
                    MessageBox.Show("Erro ao enviar email para (" & clienteEmail & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
                ' Clearing Attachments first keeps mail.Dispose from disposing the shared
                ' attachment, which the next address still needs.
                mail.Attachments.Clear()
                mail.Dispose()
                smtpClient.Dispose()

            Next

            'Apaga anexo temporário
            Try
                ' The attachment is disposed before the delete so its open handle on the PDF is
                ' released. Any error here is ignored.
                attachedPdf.Dispose()
                File.Delete(_pagamentoPdfFileName)
            Catch
            End Try

            'Notifica o utilizador
            If _emailsWithErrors.Count = 0 Then
                If _emailsSent.Count = 1 Then
                    MessageBox.Show("email enviado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf _emailsSent.Count > 1 Then
                    MessageBox.Show("emails enviados com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                ' A single failure with no successes shows no summary, because the per-address
                ' warning was already shown. One failure plus one success is reported in a single
                ' two-line box.
                If _emailsWithErrors.Count = 1 AndAlso _emailsSent.Count <= 1 Then
                    If _emailsSent.Count = 0 Then

                    ElseIf _emailsSent.Count = 1 Then
                        MessageBox.Show(_emailsWithErrors(0) & " - Erro!" & vbCrLf & _emailsSent(0) & " - Sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                Else
                    ' The remaining mixed results list every address, failures first, one per line.
                    Dim messagem As String = ""
                    For Each emailWithError As String In _emailsWithErrors
                        messagem += emailWithError & " - Erro!" & vbCrLf
                    Next
                    For Each emailSendWithSuccess As String In _emailsSent
                        messagem += emailSendWithSuccess & " - Sucesso!" & vbCrLf
                    Next
                    MessageBox.Show(messagem, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        End If

    End Sub

    '----------------------------------------------------------------------------------------------
    ' OBTER CONFIGURAÇÕES DE NOTIFICAÇÃO POR EMAIL
    '----------------------------------------------------------------------------------------------
    Private Function _Get_Notify_SMTP()
        ' ObjectCommand object to launch it
        Dim _objectConnection As SqlConnection = Nothing
        ' The SMTP host is read either from the FUNCIONARIOS row whose Apelido equals the trimmed
        ' user label or from CONFIGURACOES. On error the user is warned and an empty string is
        ' returned.
        Dim retorno As String = String.Empty
        Dim data_connection As String = My.Settings.BrirobexConnectionString

        Try
            _objectConnection = New SqlConnection(data_connection)
            Dim comDim As New SqlCommand
            With comDim
                .CommandType = CommandType.Text
                ' Get_User_Has_Email_Account decides the source. This same choice is repeated in
                ' every getter below, so user and global settings are never mixed within one
                ' getter.
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT SMTP FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim())
                Else
                    ' CONFIGURACOES is read without a filter, and ExecuteScalar returns the first
                    ' column of the first row.
                    .CommandText = "SELECT SMTP FROM CONFIGURACOES"
                End If
                .Connection = _objectConnection
            End With

            _objectConnection.Open()
            retorno = CStr(comDim.ExecuteScalar())
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar servidor email de envio de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            _objectConnection.Close()
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Reads the SMTP port from the same source choice. Any error is swallowed without a message
    ''' and leaves the default 25.
    ''' </summary>
    Private Function _Get_Notify_PORT() As Integer
        ' ObjectCommand object to launch it
        Dim _objectConnection As SqlConnection = Nothing
        Dim retorno As Integer = 25
        Dim data_connection As String = My.Settings.BrirobexConnectionString
        Try
            _objectConnection = New SqlConnection(data_connection)
            Dim comDim As New SqlCommand
            With comDim
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT SmtpPort FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim())
                Else
                    .CommandText = "SELECT SmtpPort FROM CONFIGURACOES"
                End If
                .Connection = _objectConnection
            End With

            _objectConnection.Open()
            ' If the query finds no row, ExecuteScalar returns Nothing, and CType of Nothing to
            ' Integer gives 0 rather than 25.
            retorno = CType(comDim.ExecuteScalar(), Integer)
        Catch
        Finally
            _objectConnection.Close()
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Same source choice. Errors (after a warning) and a missing row both give False, i.e. no SSL.
    ''' </summary>
    Private Function _Get_Notify_SSL() As Boolean
        ' ObjectCommand object to launch it
        Dim _objectConnection As SqlConnection = Nothing
        Dim retorno As Boolean = False
        Dim data_connection As String = My.Settings.BrirobexConnectionString
        Try
            _objectConnection = New SqlConnection(data_connection)
            Dim comDim As New SqlCommand
            With comDim
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT SmtpSsl FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim())
                Else
                    .CommandText = "SELECT SmtpSsl FROM CONFIGURACOES"
                End If
                .Connection = _objectConnection
            End With

            _objectConnection.Open()
            retorno = CType(comDim.ExecuteScalar(), Boolean)
        Catch
            MessageBox.Show("Erro ao verificar SSL do servidor email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            _objectConnection.Close()
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Reads the sender address, from the user's Email column or from the global FROMEMAIL column.
    ''' On error the user is warned and an empty string is returned.
    ''' </summary>
    Private Function _Get_Notify_FROMEMAIL()
        ' ObjectCommand object to launch it
        Dim _objectConnection As SqlConnection = Nothing
        Dim retorno As String = String.Empty
        Dim data_connection As String = My.Settings.BrirobexConnectionString
        Try
            _objectConnection = New SqlConnection(data_connection)
            Dim comDim As New SqlCommand
            With comDim
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT Email FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim())
                Else
                    .CommandText = "SELECT FROMEMAIL FROM CONFIGURACOES"
                End If
                .Connection = _objectConnection
            End With

            _objectConnection.Open()
            retorno = CStr(comDim.ExecuteScalar())
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar email de envio de email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            _objectConnection.Close()
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Reads the Bcc address from the same source choice. Errors are silent and give "", which
    ''' makes the send routine skip adding a Bcc.
    ''' </summary>
    Private Function _Get_Notify_BccEMAIL()
        ' ObjectCommand object to launch it
        Dim _objectConnection As SqlConnection = Nothing
        Dim retorno As String = String.Empty
        Dim data_connection As String = My.Settings.BrirobexConnectionString
        Try
            _objectConnection = New SqlConnection(data_connection)
            Dim comDim As New SqlCommand
            With comDim
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT BccEmail FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim())
                Else
                    .CommandText = "SELECT BccEmail FROM CONFIGURACOES"
                End If
                .Connection = _objectConnection
            End With

            _objectConnection.Open()
            retorno = CStr(comDim.ExecuteScalar())
        Catch ex As Exception
            retorno = ""
        Finally
            _objectConnection.Close()
        End Try

        Return retorno
    End Function

End Class
