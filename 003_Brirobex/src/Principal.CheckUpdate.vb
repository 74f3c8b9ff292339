' Part of the main ribbon form: it holds the update check, three timer handlers and the ribbon and
' menu click handlers. CheckUpdate pings the update server, downloads a pipe-separated info file
' with the shared MyWebClient, and compares its first field with the build shown in lblBuild. If
' the user accepts an update, it removes the user's ON_USERS2 row, starts the external updater and
' kills the running executable. Timer_Actualiza calls CheckUpdate every 3600 ticks when automatic
' updates are enabled in CONFIGURACOES. Click handlers write a log line and open a child form
' through AddChildForm; the document buttons first set the shared TipoDocumento, which is read
' after the call returns.
Imports Microsoft.Win32
Imports System.Net.FtpWebRequest
Imports BrirobexComponents.IVToolbar

Imports DevComponents.DotNetBar
Imports BrirobexComponents


Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Shows nothing when the server does not answer the ping. Any exception along the way,
    ''' including a failed ping, download or database call, goes to the outer Catch, which logs it
    ''' and shows a 10-second toast. Only "Yes" in the prompt leads to any change on disk or in the
    ''' database.
    ''' </summary>
    Public Sub CheckUpdate()

        ' These shared path and name fields are set before any network work, so they are filled
        ' even when the ping fails and the method exits early.
        appFullName = Application.StartupPath.ToString + "\Brirobex Glass.exe"
        appDirectory = Application.StartupPath.ToString + "\"
        appName = "Brirobex Glass"

        Try

            ' Exits silently when the server is unreachable, without showing a toast.
            If My.Computer.Network.Ping(updateServer) = False Then Exit Sub

            Dim client As System.Net.NetworkCredential = New System.Net.NetworkCredential()

            client.UserName = updateUserName
            client.Password = updatePassword

            ' The credentials go on the shared MyWebClient, so both downloads below use them.
            MyWebClient.Credentials = client

            ' The file is expected to look like "build|...": field 0 is the build string compared
            ' below.
            txtInfo = MyWebClient.DownloadString(updateFileName.ToString)

            txtInfoArray = txtInfo.Split("|"c)

            ' Falls back to the v2 location when the first file starts with that legacy build
            ' marker or contains no '|' at all (Split gives one element). Example:
            ' ".../UPDATES/info.txt" becomes ".../UPDATES/v2/info.txt". Or evaluates both tests,
            ' and Replace changes every "/UPDATES/" in the path.
            If txtInfo.StartsWith("build: 12.09.2016-15.00") Or txtInfoArray.Length = 1 Then
                Dim updateFileName2 As String = updateFileName.Replace("/UPDATES/", "/UPDATES/v2/")
                txtInfo = MyWebClient.DownloadString(updateFileName2.ToString)
                txtInfoArray = txtInfo.Split("|"c)
            End If

            ' The client build is read from the label text, so the label must hold the exact build
            ' string the server publishes.
            Dim ClientBuild As String = lblBuild.Text
            Dim NewBuild As String = txtInfoArray(0).ToString
            Dim bOutDated As Boolean = False

            ' Only equality is tested, not order. Any difference counts as outdated, including a
            ' server build older than the client's. For example, client "1.0.6" against server
            ' "1.0.5" still triggers the prompt. Case sensitivity follows the project's Option
            ' Compare setting.
            If StrComp(ClientBuild, NewBuild) <> 0 Then
                bOutDated = True
            End If

            If bOutDated = True Then

                If MessageBox.Show("Existe uma nova actualização do programa." & vbNewLine & vbNewLine & "Deseja efectuar a actualização agora ?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk) = DialogResult.Yes Then
                    Application.DoEvents()
                    ' The user's ON_USERS2 row is deleted and pushed to the database before the
                    ' process is killed. Reversing the order or skipping Update would leave the
                    ' row behind when the app is closed.
                    Me.ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
                    Me.ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)
                    Application.DoEvents()

                    ' If the updater cannot be started, only a warning is shown; execution still
                    ' falls through to killprocess.
                    Try
                        Process.Start(Application.StartupPath + "\PelvaLix.exe")
                    Catch
                        MessageBox.Show("Erro ao procurar actualizações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try

                    ' Ends the running executable by image name, whether or not the updater
                    ' started. Any code after this may not run.
                    killprocess("Brirobex Glass.exe")

                End If

            End If

        Catch ex As Exception
            LogException(ex)
            ' The toast stays up for 10000 ms. Its size is fixed to fit the message.
            Dim tst As New ToastFormSMS(10000, "Erro ao verificar existencia de actualizações!", False) With {.Height = 127, .Width = 405}
            tst.Show()
        End Try

    End Sub

    ''' <summary>
    ''' Validate commits the focused control's pending value. EndEdit then moves the binding
    ''' source's current edit into the dataset row, and Update writes it to the database. Skipping
    ''' either of the first two steps means the last edit is not saved.
    ''' </summary>
    Private Sub ON_USERSBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.ON_USERS2BindingSource.EndEdit()
        Me.ON_USERS2TableAdapter.Update(Me.BrirobexDataSet.ON_USERS2)

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Child forms are opened through AddChildForm with the sender and True; Nothing is passed
        ' where the document buttons pass a key.
        Me.AddChildForm(Of AboutBox1)(sender, True, Nothing)

    End Sub

    Private Sub EncomendasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.AddChildForm(Of mnuEncomendas)(sender, True, Nothing)
    End Sub


    ''' <summary>
    ''' Polls for unread messages (VISTO = '0') addressed to the logged-in user, and offers to show
    ''' them through a 5-second toast.
    ''' </summary>
    Private Sub smsTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smsTimer.Tick
        Dim numSms As Integer = 0

        ' Single quotes in the user name are doubled to keep the SQL literal intact: O'Neil
        ' becomes 'O''Neil'. Because LIKE is used, any % or _ in the name acts as a wildcard. The
        ' last argument, 0, is the value used when the query fails, so a failure shows no toast.
        numSms = CInt(Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM SMSS WHERE SMSTO LIKE '" & lblUser.Text.Replace("'", "''") & "' AND VISTO = '0'", "", "Erro ao verificar mensagens novas!", 0))

        If numSms > 0 Then
            Dim tst As New ToastFormSMS(5000, "Tem " & numSms.ToString & " mensagens novas na sua caixa postal. Deseja visualizar agora?", True) With {.Height = 127, .Width = 343}
            tst.Show()
        End If

    End Sub


    Private Sub Timer_Actualiza_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Actualiza.Tick
        ' Counts ticks. The check runs when the counter reaches 3600, after which the counter is
        ' reset, so the wait between checks is 3600 times the timer's interval.
        TempoActualiza = TempoActualiza + 1

        If TempoActualiza = 3600 Then
            ' The counter is reset before querying, so a slow or failing check still waits a full
            ' cycle before the next one.
            TempoActualiza = 0

            ' Runs CheckUpdate only when Actualiza_Automatico is true. A query error returns the
            ' False default, which skips the check.
            If CBool(Executa_Query_Retorna_Scalar_Boolean("SELECT Actualiza_Automatico FROM CONFIGURACOES", "", "Erro ao verificar estado das actualizações automáticas!", False)) = True Then
                Dim VersaoActual As String = CStr(Executa_Query_Retorna_Scalar_String("SELECT BuildID FROM CONFIGURACOES", "", "Erro ao verificar versão actual do software!", ""))
                CheckUpdate()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Counts down once per tick and mirrors the remaining count into PBarRestart. TempoRestart
    ''' must therefore stay within the bar's Minimum and Maximum, or setting Value throws.
    ''' </summary>
    Private Sub Timer_Restart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Restart.Tick

        TempoRestart = TempoRestart - 1

        PBarRestart.Value = TempoRestart

        ' At zero the bar is hidden, the status text is reset and the timer is stopped, so this
        ' block runs once.
        If TempoRestart = 0 Then
            PBarRestart.Visible = False
            ToolStripStatusLabel4.Text = "Brirobex Software Technologies"
            Timer_Restart.Enabled = False
            ' Only en-EN gets English text. de-DE, fr-FR and pt-PT show the Portuguese message,
            ' and any other language shows nothing. In every case the application still exits.
            Select Case My.Settings.idioma
                Case "de-DE"
                    MessageBox.Show("O programa vai desligar para actualizar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case "fr-FR"
                    MessageBox.Show("O programa vai desligar para actualizar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case "en-EN"
                    MessageBox.Show("The application will restart to be updated!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case "pt-PT"
                    MessageBox.Show("O programa vai desligar para actualizar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select

            Application.Exit()
        End If

    End Sub


    Private Sub ButtonItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem28.Click
        ' Log lines take the form "user : date - time @ form title - Click: button text".
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem28.Text)
        ' TipoDocumento is a shared field that must be set before AddChildForm, so it is in place
        ' for the Documentos form being opened.
        TipoDocumento = "12"

        ' Unlike other buttons, this passes a key built from the sender's text and hash code, so
        ' each document button gives a different key.
        ChildDocumentos = Me.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem29.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem29.Text)
        Me.AddChildForm(Of mnuEncomendas)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem23.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem23.Text)
        Me.AddChildForm(Of Clientes)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem30.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem30.Text)
        ' Same pattern as the other document buttons: set the type code, then open Documentos with
        ' a sender-based key.
        TipoDocumento = "1"
        ChildDocumentos = Me.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem31.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem31.Text)
        Me.AddChildForm(Of mnuGuiasClientes)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem32.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem32.Text)
        TipoDocumento = "10"
        ChildDocumentos = Me.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem33.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem33.Text)
        TipoDocumento = "11"
        ChildDocumentos = Me.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem34.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem34.Text)
        TipoDocumento = "13"
        ChildDocumentos = Me.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub BtnDownPayments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDownPayments.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnDownPayments.Text)
        Me.AddChildForm(Of FrmDownPayments)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Opens Recibos_For. The log line takes its button text from BtnFacturasRecibo.
    ''' </summary>
    Private Sub ButtonItem43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnFacturasRecibo.Text)
        Me.AddChildForm(Of Recibos_For)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Same Documentos pattern, with type code "45".
    ''' </summary>
    Private Sub BtnFacturasRecibo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFacturasRecibo.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnFacturasRecibo.Text)
        TipoDocumento = "45"
        ChildDocumentos = Me.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem27.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem27.Text)
        Me.AddChildForm(Of Fornecedores)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Same Documentos pattern, with type code "23".
    ''' </summary>
    Private Sub ButtonItem46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem46.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem46.Text)
        TipoDocumento = "23"
        ChildDocumentos = Me.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem52_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem52.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem52.Text)
        TipoDocumento = "14"
        ChildDocumentos = Me.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem53.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem53.Text)
        Me.AddChildForm(Of mnuGuiasFornecedores)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem58_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem58.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem58.Text)
        TipoDocumento = "17"
        ChildDocumentos = Me.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem59.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem59.Text)
        TipoDocumento = "18"
        ChildDocumentos = Me.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem60.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem60.Text)
        TipoDocumento = "25"
        ChildDocumentos = Me.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    ''' <summary>
    ''' License gate: Val turns the returned text into a number, and any value of 0 or more blocks
    ''' the action. Example: "-5" passes and "0" blocks. Text that does not start with a number
    ''' gives 0 from Val and is blocked too.
    ''' </summary>
    Private Sub ButtonItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem6.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem6.Text)

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' After the license check, the optimisation permission decides whether the form opens or a
        ' warning is shown.
        If GetPermitirOptimizacoes() = True Then
            Me.AddChildForm(Of Filtra_Optimizacao)(sender, True, Nothing)
        Else
            MessageBox.Show("Não tem permições para usar o módulo de optimizações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Same license and optimisation-permission checks as above, then opens Lotes_Ops.
    ''' </summary>
    Private Sub ButtonItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem11.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem11.Text)

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If GetPermitirOptimizacoes() = True Then
            Me.AddChildForm(Of Lotes_Ops)(sender, True, Nothing)
        Else
            MessageBox.Show("Não tem permições para usar o módulo de optimizações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' License check only, with no permission check, before opening ConfirmaTrabalhos.
    ''' </summary>
    Private Sub ButtonItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem7.Text)

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Me.AddChildForm(Of ConfirmaTrabalhos)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem9.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem9.Text)

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Me.AddChildForm(Of Controlo_Producao)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' After passing the license check, this shows an information message and opens no form.
    ''' </summary>
    Private Sub ButtonItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem5.Text)

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        MsgBox("Função em remodelação!", vbInformation + vbOKOnly, Application.ProductName)
    End Sub

    ''' <summary>
    ''' License check, then opens Lotes_Tempera.
    ''' </summary>
    Private Sub ButtonItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem10.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem10.Text)

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Me.AddChildForm(Of Lotes_Tempera)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' License check, then opens Mapa_Trabalhos.
    ''' </summary>
    Private Sub ButtonItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem12.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem12.Text)

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Me.AddChildForm(Of Mapa_Trabalhos)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Opens Produtos without a license check, as do the Categorias, Tabelas_Precos and
    ''' FrmCompositeWork buttons below.
    ''' </summary>
    Private Sub ButtonItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem19.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem19.Text)
        Me.AddChildForm(Of Produtos)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem20.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem20.Text)
        Me.AddChildForm(Of Categorias)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem21.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem21.Text)

        Me.AddChildForm(Of Tabelas_Precos)(sender, True, Nothing)
    End Sub

    Private Sub BtnCompositeWork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCompositeWork.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & BtnCompositeWork.Text)
        Me.AddChildForm(Of FrmCompositeWork)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' Opening the messages form requires a valid license, even though smsTimer's toast offers the
    ''' messages without one.
    ''' </summary>
    Private Sub ButtonItem25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem25.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem25.Text)

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Me.AddChildForm(Of Smss)(sender, True, Nothing)
    End Sub
End Class
