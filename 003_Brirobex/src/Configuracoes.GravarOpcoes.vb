' Event handlers for the Configuracoes settings form: saving options, clearing lock flags, sending
' a test email, changing option passwords and storing company images. The two save buttons follow
' the same sequence. They write per-user My.Settings values, then check the print-section choices,
' then settle the cm-rounding and multiple-invoice acknowledgement dialogs. After that they push
' the bound CONFIGURACOES row through its TableAdapter and finally overwrite the rounding flags
' with direct SQL. Image buttons load a file into a PictureBox and then write that PictureBox's
' image into the IMAGEMEMPRESA row for the current company.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports BrirobexComponents
Imports FastReport

Partial Public Class Configuracoes
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Clears the EXPORTCURSO flag in CONFIGURACOES so document export can run again; the stored
    ''' option password decides whether a code dialog is shown first.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        'Desbloqueia exportaçoes

        If GetOptionPWD("DesboqueiaExportacoes") = SimpleCrypt("NADA") Then
            'sem password
            If MessageBox.Show("Atenção, só deverá efectuar este passo caso a exportação de documentos esteja bloqueada à mais de 2 minutos!" & vbNewLine & _
                               "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Executa_Query_Sem_Retorno_Com_OK("UPDATE CONFIGURACOES SET EXPORTCURSO = 0", "Exportação de documentos desbloqueada.", "Erro ao desbloquear exportação de documentos!")
                Exit Sub
            Else
                Exit Sub
            End If
        Else
            ' OptionPWD checks the typed code itself; anything but OK, including closing the
            ' dialog, leaves the flag untouched.
            Dim k As New OptionPWD("DesboqueiaExportacoes", "Digite o código de segurança :")
            If k.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If MessageBox.Show("Atenção, só deverá efectuar este passo caso a exportação de documentos esteja bloqueada à mais de 2 minutos!" & vbNewLine & _
                              "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Executa_Query_Sem_Retorno_Com_OK("UPDATE CONFIGURACOES SET EXPORTCURSO = 0", "Exportação de documentos desbloqueada.", "Erro ao desbloquear exportação de documentos!")
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Swallows only the grid data error whose message matches this exact text; every other
    ''' DataError still throws. The comparison depends on the runtime's message language, so a
    ''' differently localised message is not matched.
    ''' </summary>
    Private Sub TIPOS_DOCUMENTOSDataGridView_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles TIPOS_DOCUMENTOSDataGridView.DataError
        If e.Exception.Message = "O índice 0 não contém um valor." Then
            e.ThrowException = False
        End If
    End Sub

#Region "Formulário"
    ''' <summary>
    ''' Uses Click rather than CheckedChanged, so only a user click toggles the percentage field;
    ''' setting Checked from code leaves its Enabled state as it was.
    ''' </summary>
    Private Sub Corta_Vidros_ExtraCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Corta_Vidros_ExtraCheckBox.Click
        If Corta_Vidros_ExtraCheckBox.Checked = True Then
            Percent_ExtraNumericUpDown.Enabled = True
        Else
            Percent_ExtraNumericUpDown.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Resets CGUIAS_ON to 0 after a Yes/No confirmation, with no password step, so guide
    ''' communication is no longer marked as in use.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If MessageBox.Show("Atenção, só deverá efectuar este passo caso a comunicação de documentos nao esteja a ser usada por nenhum utilizador!" & vbNewLine & _
                           "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Executa_Query_Sem_Retorno_Com_OK("UPDATE CONFIGURACOES SET CGUIAS_ON = 0", "Comunicação de guias desbloqueada.", "Erro ao desbloquear comunicação de guias!")
        End If
    End Sub

    ''' <summary>
    ''' Save handler. The My.Settings values are saved before the section check, so they persist
    ''' even when that check aborts the rest. The database row and the rounding flags are written
    ''' only if the check passes.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        If chkGuardaLinha.Checked Then
            My.Settings.GuardaLinha = True
            My.Settings.Save()
        Else
            My.Settings.GuardaLinha = False
            My.Settings.Save()
        End If

        If chkMemWork.Checked Then
            My.Settings.MemPrecoWorks = True
            My.Settings.Save()
        Else
            My.Settings.MemPrecoWorks = False
            My.Settings.Save()
        End If

        If chkMemPrice.Checked Then
            My.Settings.MemLastPrice = True
            My.Settings.Save()
        Else
            My.Settings.MemLastPrice = False
            My.Settings.Save()
        End If

        ''Pasta reports
        If Principal.stsBDados.Text.Replace("Brirobex - ", "") = "VPN" Then
            My.Settings.Reports = LocReportsTextBox.Text
        ElseIf Principal.stsBDados.Text.Replace("Brirobex - ", "").StartsWith("Local") Then
            My.Settings.Reports = LocReportsExpressTextBox.Text
        Else
            My.Settings.Reports = LocReportsTextBox.Text
        End If

        '' Visualizar Descrição em vez de código nos projectos
        If chkVDescrProd.Checked Then
            My.Settings.VDescricaoProd = True
            My.Settings.Save()
        Else
            My.Settings.VDescricaoProd = False
            My.Settings.Save()
        End If

        ' Persists the Reports path assigned above, which had no Save of its own.
        My.Settings.Save()


        ' With per-section document printing on, at least one of the cut, double and temper boxes
        ' must be checked. Otherwise the handler exits before touching CONFIGURACOES.
        If Me.PrintDocSeccaoCheckBox.Checked = True And Me.PCorteCheckBox.Checked = False And Me.PDuploCheckBox.Checked = False And Me.PTemperaCheckBox.Checked = False Then
            MessageBox.Show("Tem de seleccionar pelo menos uma secção!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Starts True, so it stays True when the box is checked and TConhece is already set. It
        ' becomes False only when the term dialog is cancelled or the box is unchecked.
        Dim existnocm As Boolean = True
        If chkARRcm.Checked Then
            ' When the acknowledgement is not yet recorded, TermoArredCM must be accepted. Cancel
            ' both clears the flag and unchecks the box, so the bound row is saved with rounding
            ' off.
            If Executa_Query_Retorna_Scalar_Boolean("SELECT TConhece FROM CONFIGURACOES", "", "Erro ao verificar termo de conhecimento do arredondamento ao cm!", False) = False Then
                Dim TCm As New TermoArredCM
                If TCm.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    existnocm = False
                    chkARRcm.Checked = False
                Else
                    existnocm = True
                End If
            End If
        Else
            ' Zeroes both flags at once when the box is unchecked; they are written again as 0
            ' after the table update further down.
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET ArredondaCM = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET TConhece = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
            existnocm = False
        End If

        'Se seleccionar multiplos ft obriga a ler o termo de conhecimento.
        If Factura_MultiplosCheckBox.Checked = True Then
            ' The multiple-invoice option needs its term accepted on every save while it is
            ' checked. Cancelling unchecks it, which also fires CheckedChanged and makes the
            ' related text boxes read-only again.
            Dim TFtm As New TermoFtMultiplos
            If TFtm.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Factura_MultiplosCheckBox.Checked = False
            End If
        End If


        ' Validate and EndEdit push control values into the current DataRow before Update sends
        ' the changed rows to the database. Without EndEdit the last edit would stay pending and
        ' be lost.
        Me.Validate()
        Me.CONFIGURACOESBindingSource.EndEdit()
        Me.CONFIGURACOESTableAdapter.Update(Me.BrirobexDataSet.CONFIGURACOES)

        ' Runs after the TableAdapter update, so these two direct UPDATEs are the last writes to
        ' ArredondaCM and TConhece and decide their final values.
        If existnocm = True Then
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET ArredondaCM = 1", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET TConhece = 1", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
        Else
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET ArredondaCM = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET TConhece = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
        End If

        ' Only "en-EN" shows the English message; "it-IT", "fr-FR" and "pt-PT" all show the
        ' Portuguese one, and any other language value shows no confirmation at all.
        Select Case My.Settings.idioma
            Case "it-IT"
                MessageBox.Show("Alterações gravadas com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "fr-FR"
                MessageBox.Show("Alterações gravadas com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "en-EN"
                MessageBox.Show("Changes saved successfully.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "pt-PT"
                MessageBox.Show("Alterações gravadas com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case Else
        End Select

    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ' CancelEdit discards the pending edit on the current CONFIGURACOES row, restoring the
        ' values from the last EndEdit.
        Me.CONFIGURACOESBindingSource.CancelEdit()
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Me.CONFIGURACOESBindingSource.CancelEdit()
    End Sub

    ''' <summary>
    ''' Shared key filter for the numeric text boxes: digits, comma, period and control keys such as
    ''' Backspace pass, and everything else is dropped.
    ''' </summary>
    Private Sub AreaVSminTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AreaVSminTextBox.KeyPress, AreaVTminTextBox.KeyPress, AgrDimensionaisMinTextBox.KeyPress, TextBox8.KeyPress, TextBox9.KeyPress, TextBox10.KeyPress, TextBox11.KeyPress, TextBox13.KeyPress, TextBox14.KeyPress, AreaTempMinTextbox.KeyPress, AgrAMVSTextBox.KeyPress, LimAgrAMVSTextBox.KeyPress, TextBox40.KeyPress, TextBox41.KeyPress, TextBox42.KeyPress, TextBox43.KeyPress, TextBox44.KeyPress, TextBox45.KeyPress, TextBox46.KeyPress, TextBox47.KeyPress, TextBox48.KeyPress, TextBox49.KeyPress, TextBox50.KeyPress, TextBox51.KeyPress
        If "0123456789,.".IndexOf(e.KeyChar) = -1 And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If

        ' A period is swallowed and a comma is sent instead, which comes back through this handler
        ' and is accepted. Typing "1.5" therefore ends up as "1,5".
        If e.KeyChar = "." Then
            e.Handled = True
            SendKeys.Send(",")
        End If
    End Sub

    ''' <summary>
    ''' The six multiple-invoice value boxes are editable only while the option is checked. This
    ''' also runs when the save handlers uncheck the box after the term dialog is cancelled.
    ''' </summary>
    Private Sub Factura_MultiplosCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Factura_MultiplosCheckBox.CheckedChanged
        If Factura_MultiplosCheckBox.Checked Then
            TextBox43.ReadOnly = False
            TextBox44.ReadOnly = False
            TextBox45.ReadOnly = False
            TextBox46.ReadOnly = False
            TextBox47.ReadOnly = False
            TextBox51.ReadOnly = False
        Else
            TextBox43.ReadOnly = True
            TextBox44.ReadOnly = True
            TextBox45.ReadOnly = True
            TextBox46.ReadOnly = True
            TextBox47.ReadOnly = True
            TextBox51.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as ToolStripButton3_Click. In addition, after the rounding flags it stores the
    ''' profile end-deduction option through Set_Desconta_Topos_Perfil, passing the text "True" or
    ''' "False".
    ''' </summary>
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        If chkGuardaLinha.Checked Then
            My.Settings.GuardaLinha = True
            My.Settings.Save()
        Else
            My.Settings.GuardaLinha = False
            My.Settings.Save()
        End If

        If chkMemWork.Checked Then
            My.Settings.MemPrecoWorks = True
            My.Settings.Save()
        Else
            My.Settings.MemPrecoWorks = False
            My.Settings.Save()
        End If

        If chkMemPrice.Checked Then
            My.Settings.MemLastPrice = True
            My.Settings.Save()
        Else
            My.Settings.MemLastPrice = False
            My.Settings.Save()
        End If

        ''Pasta reports
        If Principal.stsBDados.Text.Replace("Brirobex - ", "") = "VPN" Then
            My.Settings.Reports = LocReportsTextBox.Text
        ElseIf Principal.stsBDados.Text.Replace("Brirobex - ", "").StartsWith("Local") Then
            My.Settings.Reports = LocReportsExpressTextBox.Text
        Else
            My.Settings.Reports = LocReportsTextBox.Text
        End If

        '' Visualizar Descrição em vez de código nos projectos
        If Me.chkVDescrProd.Checked Then
            My.Settings.VDescricaoProd = True
            My.Settings.Save()
        Else
            My.Settings.VDescricaoProd = False
            My.Settings.Save()
        End If

        My.Settings.Save()

        If Me.PrintDocSeccaoCheckBox.Checked = True And Me.PCorteCheckBox.Checked = False And Me.PDuploCheckBox.Checked = False And Me.PTemperaCheckBox.Checked = False Then
            MessageBox.Show("Tem de seleccionar pelo menos uma secção!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim existnocm As Boolean = True
        If chkARRcm.Checked Then
            If Executa_Query_Retorna_Scalar_Boolean("SELECT TConhece FROM CONFIGURACOES", "", "Erro ao verificar termo de conhecimento do arredondamento ao cm!", False) = False Then
                Dim TCm As New TermoArredCM
                If TCm.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    existnocm = False
                    chkARRcm.Checked = False
                Else
                    existnocm = True
                End If
            End If
        Else
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET ArredondaCM = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET TConhece = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
            existnocm = False
        End If

        'Se seleccionar multiplos ft obriga a ler o termo de conhecimento.
        If Factura_MultiplosCheckBox.Checked = True Then
            Dim TFtm As New TermoFtMultiplos
            If TFtm.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Factura_MultiplosCheckBox.Checked = False
            End If
        End If

        Me.Validate()
        Me.CONFIGURACOESBindingSource.EndEdit()
        Me.CONFIGURACOESTableAdapter.Update(Me.BrirobexDataSet.CONFIGURACOES)

        If existnocm = True Then
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET ArredondaCM = 1", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET TConhece = 1", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
        Else
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET ArredondaCM = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
            Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET TConhece = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
        End If

        ' Runs after the section check and the table update, so an aborted save never reaches it.
        If chkDesctonta_Topos_Perfil.Checked = True Then
            Set_Desconta_Topos_Perfil("True")
        Else
            Set_Desconta_Topos_Perfil("False")
        End If

        Select Case My.Settings.idioma
            Case "it-IT"
                MessageBox.Show("Alterações gravadas com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "fr-FR"
                MessageBox.Show("Alterações gravadas com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "en-EN"
                MessageBox.Show("Changes saved successfully.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case "pt-PT"
                MessageBox.Show("Alterações gravadas com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case Else
        End Select

    End Sub

    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        ' Discards pending edits on the current CONFIGURACOES row, as the other cancel buttons do.
        Me.CONFIGURACOESBindingSource.CancelEdit()
    End Sub

    ''' <summary>
    ''' Sends a test email using the account typed on the form, with a FastReport PDF of
    ''' TesteEmail.frx from the reports folder as the attachment format.
    ''' </summary>
    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click

        ' All five account fields are required. The password is checked without Trim, so a
        ' password made only of spaces passes while the other fields would not.
        If Trim(Me.SMTPTextBox.Text).Length = 0 Or Trim(Me.FROMEMAILTextBox.Text).Length = 0 Or Trim(Me.USERNAMETextBox.Text).Length = 0 Or Me.USERPASSTextBox.Text.Length = 0 Or Trim(Me.EMAILNOTIFICARTextBox.Text).Length = 0 Then
            MessageBox.Show("Tem de preencher todos os dados da conta de email!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        'envio de email!

        Dim relatorio As Object = New Report


        ' Builds the path from the saved My.Settings.Reports, not from the folder text box, so an
        ' unsaved change to that box is not used here.
        Dim folder As String = My.Settings.Reports.ToString + "\" + "TesteEmail" + ".frx"

        Try
            ' The report is held As Object, so load, prepare and Export are late-bound calls. Any
            ' failure to load is reported as a missing file and the handler stops.
            relatorio.load(folder)
        Catch
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        Dim pdf As New FastReport.Export.Pdf.PDFExport
        pdf.Background = True
        pdf.EmbeddingFonts = True
        pdf.Compressed = True
        pdf.PrintOptimized = True

        ' Prepare must run before Export. "TesteEmail.pdf" is a relative path, so the file is
        ' written to the process's current directory.
        relatorio.prepare()
        relatorio.Export(pdf, "TesteEmail.pdf")

        Dim email As New FastReport.Export.Email.EmailExport

        email.Account.Host = Me.SMTPTextBox.Text
        email.Account.Address = Me.FROMEMAILTextBox.Text
        email.Account.UserName = Me.USERNAMETextBox.Text
        email.Account.Password = Me.USERPASSTextBox.Text
        ' The port and SSL setting are the stored ones that the notifications use; without them,
        ' port 25 and no SSL.
        email.Account.Port = Executa_Query_Retorna_Scalar_Integer("SELECT SmtpPort FROM CONFIGURACOES", "", "Erro ao verificar porta do servidor email de notificação!", 25)
        email.Account.EnableSSL = Executa_Query_Retorna_Scalar_Boolean("SELECT SmtpSsl FROM CONFIGURACOES", "", "Erro ao verificar SSL do servidor email de notificação!", False)

        ' The recipient is the notification address; assigning the PDF export makes SendEmail
        ' attach the prepared report as a PDF.
        email.Address = Me.EMAILNOTIFICARTextBox.Text
        email.Subject = "Teste de notificações do Inovaglass"
        email.MessageBody = "  " + vbCrLf + "Email de teste para notificações do BrirobexGlass."
        email.Export = pdf
        Dim falha_envio As Boolean = False
        ' The Finally block shows the success message only when SendEmail did not throw. Any
        ' exception shows the failure warning instead, with no detail.
        Try
            email.SendEmail(relatorio)
        Catch
            MessageBox.Show("Falha ao enviar email de teste!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            falha_envio = True
        Finally
            If falha_envio = False Then
                MessageBox.Show("Email de teste enviado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Opens MudarPasses for the option named in the first cell of the selected row. The success
    ''' message appears only when that dialog returns OK.
    ''' </summary>
    Private Sub dgvOptPwds_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOptPwds.CellContentDoubleClick
        Dim t As New MudarPasses(dgvOptPwds.CurrentRow.Cells.Item(0).Value.ToString)
        If t.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MessageBox.Show("Password alterada com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Same as the content double-click handler, but raised for a double click anywhere in a cell.
    ''' </summary>
    Private Sub dgvOptPwds_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOptPwds.CellDoubleClick
        Dim t As New MudarPasses(dgvOptPwds.CurrentRow.Cells.Item(0).Value.ToString)
        If t.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MessageBox.Show("Password alterada com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
#End Region

#Region "Imagens Relatórios"
    ''' <summary>
    ''' Shows the picker, then always calls GravarImagemDocumento. After Cancel the image already in
    ''' PictureBox1 is written again, and with no image the save fails inside the swallowed Catch.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        With OpenFileDialog1
            .InitialDirectory = "C:\"
            .Filter = "Todos os ficheiros|*.*|JPEGs|*.jpg|PNGs|*.png"
            .FilterIndex = 1
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            With PictureBox1
                ' Image.FromFile keeps the chosen file open for as long as the image lives.
                .Image = Image.FromFile(OpenFileDialog1.FileName)
                .SizeMode = PictureBoxSizeMode.Zoom
            End With
        End If

        GravarImagemDocumento() 'grava imgem Documento
    End Sub
    ''' <summary>
    ''' Same flow as Button9_Click, but for the logo in PictureBox2 and the LOGOTIPO column.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        With OpenFileDialog1
            .InitialDirectory = "C:\"
            .Filter = "Todos os ficheiros|*.*|JPEGs|*.jpg|PNGs|*.png"
            .FilterIndex = 1
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            With PictureBox2
                .Image = Image.FromFile(OpenFileDialog1.FileName)
                .SizeMode = PictureBoxSizeMode.Zoom
            End With
        End If

        GravarImagemLogotipo() 'grava imagem Logotipo
    End Sub

#Region "guarda e mostra imagens base de dados"
    ''' <summary>
    ''' Writes PictureBox1's image into IMAGEMEMPRESA.IMAGEMDOC for the company from
    ''' Verifica_Empresa. It only updates an existing row, so a company without a row is left
    ''' unchanged, and every error is swallowed silently.
    ''' </summary>
    Private Sub GravarImagemDocumento()
        Dim ms As New MemoryStream 'stream de memória para guardar a foto
        Dim connectionString As String = My.Settings.BrirobexConnectionString 'cadeia de ligação
        Dim cn As New SqlConnection(connectionString) 'objecto ligação SQL
        Dim strSql As String 'string com o comando SQL
        strSql = "UPDATE IMAGEMEMPRESA SET IMAGEMDOC=@Imagem WHERE EMPRESA = @Empresa"
        Dim cmd As New SqlCommand(strSql, cn)
        ' Appending "" turns a Nothing company value into an empty string.
        cmd.Parameters.AddWithValue("@Empresa", Verifica_Empresa() & "")

        ' Grava a imagem no stream de memória
        Try
            ' Saving with RawFormat keeps the image in the format it was loaded from, for example
            ' a PNG stays PNG.
            PictureBox1.Image.Save(ms, PictureBox1.Image.RawFormat)
            ' Obtém um array de Bytes com os dados da imagem
            Dim arrImage() As Byte = ms.GetBuffer
            ' GetBuffer has already handed over the stream's internal array, so closing the stream
            ' here does not affect arrImage.
            ms.Close()
            ' Cria o parâmetro SQL e atribui o valor
            cmd.Parameters.Add(New SqlParameter("@Imagem", SqlDbType.Image)).Value = arrImage
            ' Executa o comando SQL para gravar a imagem
            cn.Open()
            cmd.ExecuteNonQuery()
            ' Fecha a ligação
        Catch
        Finally
            ' The Finally block closes the connection and disposes the stream whether or not the
            ' update succeeded.
            cn.Close()
            ms.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Twin of GravarImagemDocumento for the LOGOTIPO column, fed from PictureBox2.
    ''' </summary>
    Private Sub GravarImagemLogotipo()
        Dim ms As New MemoryStream 'stream de memória para guardar a foto
        Dim connectionString As String = My.Settings.BrirobexConnectionString 'cadeia de ligação
        Dim cn As New SqlConnection(connectionString) 'objecto ligação SQL
        Dim strSql As String 'string com o comando SQL
        strSql = "UPDATE IMAGEMEMPRESA SET LOGOTIPO=@Imagem WHERE EMPRESA = @Empresa"
        Dim cmd As New SqlCommand(strSql, cn)
        cmd.Parameters.AddWithValue("@Empresa", Verifica_Empresa() & "")

        ' Grava a imagem no stream de memória
        Try
            PictureBox2.Image.Save(ms, PictureBox2.Image.RawFormat)
            ' Obtém um array de Bytes com os dados da imagem
            Dim arrImage() As Byte = ms.GetBuffer
            ms.Close()
            ' Cria o parâmetro SQL e atribui o valor
            cmd.Parameters.Add(New SqlParameter("@Imagem", SqlDbType.Image)).Value = arrImage
            ' Executa o comando SQL para gravar a imagem
            cn.Open()
            cmd.ExecuteNonQuery()
            ' Fecha a ligação
        Catch
        Finally
            cn.Close()
            ms.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads IMAGEMEMPRESA.ImagemDoc for the current company into PictureBox1. Any error, such as
    ''' no row for the company, a DBNull value or bytes that are not an image, clears the picture
    ''' instead.
    ''' </summary>
    Private Sub MostraImagemDocs()
        Try
            ' Cria a cadeia de ligação e o objecto de ligação
            Dim connectionString As String = My.Settings.BrirobexConnectionString
            Dim cn As New SqlConnection(connectionString)

            ' Query SQL
            Dim strSql As String
            strSql = "select ImagemDoc from ImagemEmpresa where empresa = @Empresa"
            ' Cria o objecto Command
            Dim cmd As New SqlCommand(strSql, cn)
            ' Appending "" turns a Nothing company value into an empty string, as in the save
            ' methods.
            cmd.Parameters.AddWithValue("@Empresa", Verifica_Empresa() & "")
            ' Cria um Adaptador
            Dim da As New SqlDataAdapter(cmd)
            Dim ds As New DataSet
            ' Preenche o DataSet
            da.Fill(ds)
            ' Obtém um array de Bytes a partir do DataSet
            Dim arrImage() As Byte = CType(ds.Tables(0).Rows(0)(0), Byte())
            ' Cria um stream de memória a partir do Array de Bytes
            Dim ms As New MemoryStream(arrImage)
            ' Cria um objecto Bitmap com os dados do stream
            Dim bmp As New Bitmap(ms)
            ' E coloca o Bitmap como figura na PictureBox

            Me.PictureBox1.Image = bmp

            ' Liberta recursos
            cmd.Dispose()
            ' The MemoryStream is left open on purpose: a Bitmap built from a stream needs that
            ' stream for its whole lifetime.
            ds.Dispose()
            cmd.Dispose()

        Catch
            ' Clears the picture and forces a repaint so a stale image from an earlier load is not
            ' left showing.
            PictureBox1.Image = Nothing
            PictureBox1.Refresh()
        End Try

    End Sub
#End Region
#End Region


End Class
