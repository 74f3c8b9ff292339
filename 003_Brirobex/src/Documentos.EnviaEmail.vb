' Emails an issued document as a PDF, and controls the switch to the document's lines tab. When
' the user moves to TabPage2, the tab-change handler checks the entity fields and validation. It
' reloads the stored header, and if the entity was changed it asks for a save before the lines
' open. Envia_Documento_Email maps the type code to a FastReport template and points its data
' sources at this document. It exports the PDF to the temp folder and confirms the recipients in
' the EnderecosEmail dialog. It then sends one SMTP message per address, all sharing one
' attachment, and shows a summary.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.Text
Imports System.IO
Imports System.Net.Mail
Imports System.Net.Mime
Imports BrirobexComponents
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports BrirobexCommon
Imports System.Transactions

#End Region

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form


#Region "Declaração de Variáveis"


#End Region

    Private Sub TabControl1_Selecting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl1.Selecting


        ' Both fields must be filled before any tab change. The code is trimmed but the name is
        ' not, so a name made only of spaces still passes. Or evaluates both sides.
        If Cod_ClienteTextBox.Text.Trim = "" Or txtNomeCliente.Text = "" Then
            e.Cancel = True
            Exit Sub
        End If

        ' Document is issued
        If _isFormLoaded And e.TabPage.Name = "TabPage2" AndAlso _
            Not isDocumentIssued(Codigo_AutoTextBox.Text) AndAlso _
            Not ValidateData() Then
            ' And and AndAlso share precedence and group left to right. So isDocumentIssued runs
            ' only when the form is loaded and the target is TabPage2. ValidateData runs only for
            ' a document that is not issued, so issued documents skip validation.
            e.Cancel = True
            Exit Sub
        End If

        ' This block only runs for a document that already has a code. A new document with an
        ' empty CodigoTextBox2 goes straight to the lines tab.
        If _isFormLoaded And e.TabPage.Name = "TabPage2" And CodigoTextBox2.Text.Trim.Length > 0 Then
            Dim header As Model.DocumentoCbTable = New Model.DocumentoCbTable(_modelContext, Nothing, CodigoTextBox2.Text)
            ' Refresh returning False blocks the tab change, so the header comparisons below
            ' always use stored values.
            If Not header.Refresh() Then
                MessageBox.Show("Erro ao ler cabeçalho de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Cancel = True
                Exit Sub
            End If

            If Not header.Emitir Then
                ' The checkbox follows the stored Emitir flag only in one direction: it is cleared
                ' when the header is not marked, never set.
                If EmitirCheckBox.Checked Then EmitirCheckBox.Checked = False
            End If

            ' A differing trimmed customer code means the entity was edited on screen since the
            ' last save.
            If Not Cod_ClienteTextBox.Text.Trim = header.Cod_Cliente Then
                If Not AllowEntityChange(header, Cod_ClienteTextBox.Text.Trim) Then
                    MessageBox.Show("Não é possível mudar de entidade num documento com linhas!" + vbCrLf + "As alterações serão repostas.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' Restores the stored customer code and calls its TextChanged handler directly
                    ' with null arguments, so anything that handler derives is recomputed. The
                    ' form is then closed.
                    Cod_ClienteTextBox.Text = header.Cod_Cliente
                    Cod_ClienteTextBox_TextChanged(Nothing, Nothing)
                    e.Cancel = True
                    Me.Close()
                    Exit Sub
                End If

                ' Ask if the user wants to save document
                Dim resposta As DialogResult = MessageBox.Show("A entidade foi alterada, o que implica a gravação do documento antes de aceder às linhas." & vbCrLf & _
                                                                   "Deseja gravar o documento?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                ' Declining the save keeps the user on the current tab, because the lines must
                ' match the saved entity.
                If resposta = Windows.Forms.DialogResult.No Then
                    e.Cancel = True
                    Exit Sub
                End If

                ' Validade da licença de utilização

                If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
                    ' This returns before the save, and e.Cancel is left as it was.
                    MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Save document
                DOCUMENTO_CBBindingNavigatorSaveItem.PerformClick()
            End If
        End If

    End Sub

    ' Enviar Documento para o Cliente por EMail
    Private Sub Envia_Documento_Email(ByVal CodDocumento As String, ByVal Mensagem As String, ByVal TipoDoc As String)

        Dim Report_FR As New FastReport.Report()
        Dim ReportFileName As String = String.Empty
        Dim Select_Command_Cabec_Doc As String
        Dim Select_Command_Lin_Doc As String
        Dim NCertificado As String
        ' Doubling single quotes keeps the code inside the SQL literal. For example, FT A'1
        ' becomes FT A''1.
        Dim CodDocumentoSql As String = Replace(CodDocumento, "'", "''")

        ' LIKE adds no wildcards here, so it matches the code as written unless the code itself
        ' contains % or _.
        Select_Command_Cabec_Doc = "SELECT * FROM VW_CABEC_DOCS  WHERE Codigo LIKE ('" & CodDocumentoSql & "')"
        ' The lines are found through the header's Codigo_Auto, via a subquery that must return at
        ' most one row. They are ordered by LINHA so they print in entry order.
        Select_Command_Lin_Doc = "SELECT * FROM VIEW_LINHAS_DOCS WHERE Codigo = (SELECT Codigo_Auto FROM VW_CABEC_DOCS WHERE Codigo LIKE ('" & CodDocumentoSql & "')) ORDER BY LINHA"
        ' Printed later in mmNCert, in front of the certification text.
        NCertificado = Get_Digitos_Hash(CodDocumento)

        ' Each TipoDoc code selects a .frx template in the configured reports folder. Codes not
        ' listed, such as "26", leave ReportFileName empty.
        Select Case TipoDoc
            Case "1" ' Facturas
                ReportFileName = My.Settings.Reports.ToString & "\Factura_A.frx"
            Case "2" ' Recibos
                ReportFileName = My.Settings.Reports.ToString & "\Recibo_A.frx"
            Case "3" ' Manufactura
                ReportFileName = My.Settings.Reports.ToString & "\Ordens_Prod_Auto.frx"
            Case "4" ' Manufactura
                ReportFileName = My.Settings.Reports.ToString & "\Ordens_Prod_Man.frx"
            Case "5" ' Manufactura
                ReportFileName = My.Settings.Reports.ToString & "\Ordens_Prod_NC.frx"
            Case "6" ' Inventário
                ReportFileName = My.Settings.Reports.ToString & "\Req_Internas.frx"
            Case "7" ' Vendas
                ReportFileName = My.Settings.Reports.ToString & "\GuiaRemessa.frx"
            Case "8" ' Vendas
                ReportFileName = My.Settings.Reports.ToString & "\GuiaTransporte.frx"
            Case "9" ' Vendas
                ReportFileName = My.Settings.Reports.ToString & "\GuiaTransporteInternacional.frx"
            Case "10" ' Vendas
                ReportFileName = My.Settings.Reports.ToString & "\NotaDebito.frx"
            Case "11" ' Vendas
                ReportFileName = My.Settings.Reports.ToString & "\NotaCredito.frx"
            Case "12" ' Vendas
                ReportFileName = My.Settings.Reports.ToString & "\Orcamento_A.frx"
            Case "13" ' Vendas
                ' Type 13 checks the form's CodigoTextBox2, not the CodDocumento argument, in
                ' upper case. A code such as "vd A/5" selects VendaDinheiro.frx.
                If CodigoTextBox2.Text.ToUpper.Contains("VD") Then
                    ReportFileName = My.Settings.Reports.ToString & "\VendaDinheiro.frx"
                Else
                    ReportFileName = My.Settings.Reports.ToString & "\Factura_Simp.frx"
                End If
            Case "14" ' Compras
                ReportFileName = My.Settings.Reports.ToString & "\Factura_A_FOR.frx"
            Case "15" ' Activos
                ReportFileName = My.Settings.Reports.ToString & "\GuiaActivos.frx"
            Case "16" ' Compras
                ReportFileName = My.Settings.Reports.ToString & "\GuiaRemessa_FOR.frx"
            Case "17" ' Compras
                ReportFileName = My.Settings.Reports.ToString & "\NotaDebito_FOR.frx"
            Case "18" ' Compras
                ReportFileName = My.Settings.Reports.ToString & "\NotaCredito_FOR.frx"
            Case "19" ' Compras
                ReportFileName = My.Settings.Reports.ToString & "\GuiaDevolucao.frx"
            Case "20" ' Compras
                ReportFileName = My.Settings.Reports.ToString & "\GuiaDevolucao_FOR.frx"
            Case "21" ' Compras
                ReportFileName = My.Settings.Reports.ToString & "\GuiaEmprestimo.frx"
            Case "22" ' Compras
                ReportFileName = My.Settings.Reports.ToString & "\GuiaTransporte_FOR.frx"
            Case "23" ' Compras
                ReportFileName = My.Settings.Reports.ToString & "\Encomenda_FOR.frx"
            Case "24" ' Compras
                ReportFileName = My.Settings.Reports.ToString & "\VDinheiro_FOR.frx"
            Case "25" ' Compras
                ReportFileName = My.Settings.Reports.ToString & "\NConformidade_FOR.frx"
            Case "28"
                ReportFileName = My.Settings.Reports.ToString & "\NContabilidade.frx"
            Case "33" ' Vendas
                ReportFileName = My.Settings.Reports.ToString & "\Factura_Adiant.frx"
            Case "34" ' Vendas
                ReportFileName = My.Settings.Reports.ToString & "\NotaCredito_Adiant.frx"
            Case "45" ' Vendas
                If CodigoTextBox2.Text.ToUpper.Contains("FR") Then
                    ReportFileName = My.Settings.Reports.ToString & "\Factura_Recibo.frx"
                Else
                    ReportFileName = My.Settings.Reports.ToString & "\Factura_Recibo.frx"
                End If

        End Select
        ' Load the report file.
        Try
            ' Any exception in this block, including one while rewriting connections, is reported
            ' as a missing report file.
            Report_FR.Load(ReportFileName)

            ' Update the connection string
            For i As Integer = 0 To Report_FR.Dictionary.Connections.Count - 1
                ' Every connection in the template is replaced with the application's connection
                ' string, so the connection saved in the .frx is never used.
                Report_FR.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            ' The message depends on the idioma setting. A value outside these four shows nothing,
            ' but the report is still disposed and the method returns.
            Select Case My.Settings.idioma
                Case "de-DE"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "fr-FR"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "en-EN"
                    MessageBox.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "pt-PT"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select
            Report_FR.Dispose()
            Exit Sub
        End Try


        ' The template must define data sources named DOCUMENTO_CB and DOCUMENTO_LN. Otherwise
        ' CType yields Nothing and setting SelectCommand throws, outside any Try.
        CType(Report_FR.GetDataSource("DOCUMENTO_CB"), FastReport.Data.TableDataSource).SelectCommand = Select_Command_Cabec_Doc
        CType(Report_FR.GetDataSource("DOCUMENTO_LN"), FastReport.Data.TableDataSource).SelectCommand = Select_Command_Lin_Doc


        ' set some properties of the "s2Via" object
        CType(Report_FR.FindObject("s2Via"), FastReport.TextObject).Text = " "


        ' Obter imagem associada ao 2º Via
        Dim wm As New FastReport.Watermark()
        ' The watermark has blank text and a stretched image from Get_Imagem_Doc. It is applied to
        ' the first page only.
        wm.Enabled = True
        wm.Text = " "
        wm.TextRotation = FastReport.WatermarkTextRotation.ForwardDiagonal
        wm.Image = Get_Imagem_Doc()
        wm.ImageSize = FastReport.WatermarkImageSize.Stretch
        Report_FR.Pages(0).Watermark = wm

        ' mmAnulado is blanked, and mmNCert combines the digits from Get_Digitos_Hash with the
        ' fixed certification text.
        CType(Report_FR.FindObject("mmAnulado"), FastReport.TextObject).Text = " "
        CType(Report_FR.FindObject("mmNCert"), FastReport.TextObject).Text = NCertificado & "-Processado por Programa Certificado n.º 666/AT"


        Report_FR.PrintSettings.Copies = 1

        ' Valor do objecto tipo Text Alterado a Pedido do cliente
        ' Está a Ler Este Objecto e Pronto
        Dim textObject As FastReport.TextObject = Report_FR.FindObject("Text46")
        ' Text46 is optional. Its text is replaced only when it is exactly the [CopyName#]
        ' placeholder, so the PDF reads ORIGINAL.
        If Not IsNothing(textObject) Then
            If textObject.Text = "[CopyName#]" Then
                textObject.Text = "ORIGINAL"
            End If
        End If

        ' Prepare the report
        Report_FR.Prepare()

        ' Export to Pdf
        Dim pdf As New FastReport.Export.Pdf.PDFExport()
        ' The file name comes from the document code, with spaces turned into underscores and
        ' slashes into hyphens. For example, FT A/12 becomes FT_A-12.pdf in the user's temp
        ' folder.
        Dim AttachFile = Path.Combine(Path.GetTempPath, CodDocumento.Replace(" ", "_").Replace("/", "-") & ".pdf")

        Try
            ' Removes a PDF left from an earlier send of the same code. Any failure, such as a
            ' locked file, is ignored here.
            File.Delete(AttachFile)
        Catch ex As Exception
        End Try

        Try
            ' The Finally block disposes the report and the exporter on both success and failure.
            ' Only AttachFile is used after this point.
            pdf.Export(Report_FR, AttachFile)
        Catch ex As Exception
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - gerar anexo - " & ex.Message)
            MessageBox.Show("Erro ao gerar anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Finally
            Report_FR.Clear()
            Report_FR.Dispose()
            Report_FR = Nothing
            pdf.Clear()
            pdf.Dispose()
            pdf = Nothing
        End Try

        ' Abrir Formulário para Digitar o Email e display name
        Dim Email_To As String = ""

        ' Obter email's do cabeçalho do documento

        Select Case CInt(TipoDoc)
            ' Customer-side types read the customer's notification addresses and supplier-side
            ' types read the supplier's. A type in neither list leaves Email_To empty, so the
            ' dialog opens blank.
            Case 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 19, 26, 28, 30, 32, 33, 34, 45
                Email_To = Get_Cliente_EMAILNOTIFICAR(CodDocumento)
            Case 14, 15, 16, 17, 18, 20, 21, 22, 23, 24, 25, 27, 31
                Email_To = Get_Fornecedor_EMAILNOTIFICAR(CodDocumento)
        End Select

        If IsNothing(Email_To) Then
            Email_To = ""
        Else
            Email_To = Email_To.ToString.Trim.Replace(" ", "").Replace(",", ";")
        End If

        ' The dialog is pre-filled with the normalised list. On OK its TextBox1 text is used as
        ' typed, without the comma normalisation above.
        Dim FEDO = New EnderecosEmail(Email_To)

        If FEDO.ShowDialog() = DialogResult.OK Then

            Email_To = FEDO.TextBox1.Text
            ' One Attachment is shared by every message in the loop. It is detached from each
            ' message before that message is disposed, and disposed once after the loop.
            Dim sAttachment As Attachment = _
                                New Attachment(AttachFile, "application/pdf")

            Dim disposition As ContentDisposition = sAttachment.ContentDisposition
            Try

                ' The disposition dates copy the temp file's timestamps. On failure the attachment
                ' is disposed and nothing is sent.
                disposition.CreationDate = File.GetCreationTime(AttachFile)
                disposition.ModificationDate = File.GetLastWriteTime(AttachFile)
                disposition.ReadDate = File.GetLastAccessTime(AttachFile)
            Catch ex As Exception
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - atualizar metadados do anexo - " & ex.Message)
                MessageBox.Show("Erro ao atualizar metadados do anexo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                sAttachment.Dispose()
                Exit Sub
            End Try

            Dim sMail_Sent As List(Of String) = New List(Of String)
            Dim sMail_Not_Sent As List(Of String) = New List(Of String)

            Dim MMail_BCC As MailAddress = Nothing
            ' BCC is added only when configured and valid. The same MailAddress is reused for
            ' every message.
            If _emailNotifyBcc.Trim.Length > 0 AndAlso ValidateEmail(_emailNotifyBcc) Then MMail_BCC = New MailAddress(_emailNotifyBcc)
            For Each EMAILNOTIFICAR As String In Email_To.Split(";"c)
                EMAILNOTIFICAR = EMAILNOTIFICAR.Trim
                ' An empty or invalid entry is skipped and the loop continues with the next one.
                ' Invalid entries are reported in the summary.
                If EMAILNOTIFICAR.Length = 0 Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - Endereço de Email Vazio.")
                    MessageBox.Show("Endereço de Email Vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Continue For
                End If

                If Not ValidateEmail(EMAILNOTIFICAR) Then
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email - Endereço de Email inválido.")
                    MessageBox.Show("Endereço de Email inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    sMail_Not_Sent.Add(EMAILNOTIFICAR)
                    Continue For
                End If

                Dim MMail As MailMessage = New MailMessage(_emailNotifyFrom, EMAILNOTIFICAR)
                With MMail
                    .Subject = "Notificação de Emissão de Documento"
                    .Body = Mensagem
                    .BodyEncoding = System.Text.Encoding.UTF8
                    .IsBodyHtml = False
                    .SubjectEncoding = System.Text.Encoding.UTF8
                    .Attachments.Add(sAttachment)
                    If Not IsNothing(MMail_BCC) Then .Bcc.Add(MMail_BCC)
                    ' A GUID with the SMTP host as domain gives each message its own Message-Id.
                    .Headers.Add("Message-Id",
                                 String.Format("<{0}@{1}>",
                                               System.Guid.NewGuid.ToString,
                                               _emailNotifySmtp))
                End With

                ' A new client is created for each recipient. Port and SSL are stored as strings
                ' and converted with CInt and CBool.
                Dim SmtpMail As SmtpClient = New SmtpClient(_emailNotifySmtp, CInt(_emailNotifyPort))
                With SmtpMail
                    .EnableSsl = CBool(_emailNotifySsl)
                    .UseDefaultCredentials = False
                    .Credentials = New NetworkCredential(_emailNotifyUsername, _emailNotifyPassword)
                End With

                Try
                    SmtpMail.Send(MMail)
                    ' Lets the form repaint between sends, since the loop runs on the UI thread.
                    Application.DoEvents()
                    sMail_Sent.Add(EMAILNOTIFICAR)
                Catch ex As Exception
                    sMail_Not_Sent.Add(EMAILNOTIFICAR)
                    Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Erro ao Enviar Documento por Email: (" & EMAILNOTIFICAR & ") " & ex.Message)
                    MessageBox.Show("Erro ao enviar email para (" & EMAILNOTIFICAR & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
                ' Clearing the attachments first stops MMail.Dispose from disposing the shared
                ' attachment needed by the next recipient.
                MMail.Attachments.Clear()
                MMail.Dispose()
                SmtpMail.Dispose()

            Next ' EMAILNOTIFICAR
            ' Disposing the attachment releases its hold on the PDF before the temp file is
            ' deleted.
            sAttachment.Dispose()

            Try
                File.Delete(AttachFile)
            Catch ex As Exception
            End Try

            ' With no failures, one or several successes get a success message. If nothing was
            ' attempted, no summary appears.
            If sMail_Not_Sent.Count = 0 Then
                If sMail_Sent.Count = 1 Then
                    MessageBox.Show("email enviado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                ElseIf sMail_Sent.Count > 1 Then
                    MessageBox.Show("emails enviados com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            ElseIf sMail_Not_Sent.Count = 1 AndAlso sMail_Sent.Count <= 1 Then
                ' One failure and no success shows no summary. The per-address warning already
                ' shown is the only notice.
                If sMail_Sent.Count = 0 Then
                ElseIf sMail_Sent.Count = 1 Then
                    MessageBox.Show(sMail_Not_Sent(0) & " - Erro!" & vbCrLf & sMail_Sent(0) & " - Sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
            Else
                ' This branch covers the remaining mixed results and lists every address with its result.
                Dim Mensagem_Final As String = ""
                ' Failures are listed first, then successes, one address per line.
                For Each ERRO As String In sMail_Not_Sent
                    Mensagem_Final = Mensagem_Final & ERRO & " - Erro!" & vbCrLf
                Next
                For Each ENVIADO As String In sMail_Sent
                    Mensagem_Final = Mensagem_Final & ENVIADO & " - Sucesso!" & vbCrLf
                Next
                MessageBox.Show(Mensagem_Final, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End If

    End Sub


End Class
