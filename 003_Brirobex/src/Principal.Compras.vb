' These are click handlers for the main ribbon form, for purchases, reports, tools and settings.
' Each one first writes a log line through Escreve_Log, built from the user label, the current
' date and time, the form caption and the button text. Most then open a child window through
' AddChildForm or AddChildFormArgs. The exceptions are a report preview, a server backup copied to
' a file the user picks, a language switch that can restart the program, and a licence check
' before the help window opens. They share My.Settings (connection string, report folder, idioma)
' and the form's fields TipoDocumento, ChildDocumentos and sair.
Imports BrirobexComponents
Imports System.IO
Imports BrirobexDXFLib
Imports FastReport

Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm


#Region "Compras"

    Private Sub ButtonItem94_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem94.Click
        ' The log text joins the user label, the short date, the long time, the form caption and
        ' the button's own text, in that order, so log lines can be traced to the control that was
        ' clicked.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem94.Text)

        Dim report1 As New FastReport.Report()

        Try
            ' The report path is the Reports setting plus "\Stock_Encomendado.frx", so the setting
            ' must hold a folder without a trailing separator. Any exception in this Try, whether
            ' from the load or the connection loop, shows the "not found" message.
            report1.Load(My.Settings.Reports.ToString & "\Stock_Encomendado.frx")
            ' Every connection stored in the report is pointed at the program's own connection
            ' string, whatever the .frx file saved. A report with no connections skips the loop.
            For x As Integer = 0 To report1.Dictionary.Connections.Count - 1
                report1.Dictionary.Connections(x).ConnectionString = My.Settings.BrirobexConnectionString
            Next

        Catch
            ' Only en-EN and es-ES get their own text. it-IT, fr-FR, pt-PT and any other value
            ' show the Portuguese message.
            Select Case My.Settings.idioma
                Case "it-IT"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "fr-FR"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "en-EN"
                    MessageBox.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "pt-PT"
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "es-ES"
                    MessageBox.Show("Archivo no encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Else
                    MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select
            ' The report is disposed here because Exit Sub skips the Show and Dispose further
            ' down.
            report1.Dispose()
            Exit Sub
        End Try

        ' This is set on FastReport's shared Config rather than on report1, so every preview
        ' button stays enabled for reports shown afterwards as well.
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All

        report1.Show()
        ' Dispose runs right after Show returns, so nothing may use report1 after this line.
        report1.Dispose()

    End Sub

#End Region

    Private Sub ButtonX35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX35.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX35.Text)
        ' The one-element array carries the connection string as the argument for the FrmSaft10401
        ' child form.
        AddChildFormArgs(GetType(FrmSaft10401), sender, New Object() {My.Settings.BrirobexConnectionString}, True, Nothing)
    End Sub

    ''' <summary>
    ''' Runs the BackupBrirobex procedure on the server, copies the result to the file chosen in the
    ''' dialog, then removes the server copy. errbackup stays False only if every step succeeds.
    ''' Only then does the copy run and the success message show.
    ''' </summary>
    Private Sub ButtonX36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX36.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX36.Text)
        ' errbackup goes True on the first failure and decides whether the copy phase and the
        ' success message run.
        Dim errbackup As Boolean = False
        Dim tempbackup As String = String.Empty
        ' The date is read once so the name sent to the server and the names copied and deleted
        ' later are built from the same day, even if the clock passes midnight meanwhile.
        Dim backupDate As DateTime = DateTime.Now
        Dim conn As SqlClient.SqlConnection = Nothing

        Try

            ' The expanded start-button menu is collapsed before the save dialog opens.
            Office2007StartButton2.Expanded = False

            Dim day As String = backupDate.Day.ToString

            ' The day is padded to two digits, so 7 becomes "07". Together with the month this
            ' gives a fixed-length name: day 7 and month 3 give "I0703" followed by the four-digit
            ' year and ".bak".
            If day.Length = 1 Then
                day = "0" & day
            End If

            Dim month As String = backupDate.Month.ToString

            If month.Length = 1 Then
                month = "0" & month
            End If

            SaveFileDialog1.FileName = "I" & day & month & backupDate.Year.ToString & ".bak"

            ' A cancelled dialog leaves before any database work. conn is still Nothing, and
            ' nothing is shown or logged beyond the click.
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

            tempbackup = SaveFileDialog1.FileName

            conn = New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString) ''connecção com o SERVER

            Dim cmdbackup As New SqlClient.SqlCommand

            cmdbackup.CommandType = CommandType.Text

            ' PBACKUPLOCAL is the folder handed to the stored procedure. It is joined to the file
            ' name with no separator added, so it must end with one. A DBNull value makes CStr
            ' throw, which lands in the Catch below.
            cmdbackup.CommandText = "SELECT PBACKUPLOCAL FROM CONFIGURACOES"
            cmdbackup.Connection = conn

            Dim strdirlocal As String

            ' The one open connection serves both the configuration query and the stored
            ' procedure. It is closed on success and disposed in the Catch.
            conn.Open()

            strdirlocal = CStr(cmdbackup.ExecuteScalar())

            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand()
            cmd.CommandText = "BackupBrirobex"
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Connection = conn

            Dim filename As String = strdirlocal & "I" & day & month & backupDate.Year.ToString & ".bak"

            ' The parameter holds the whole path, the directory plus the 13-character file name,
            ' as the procedure takes it.
            cmd.Parameters.Add("@Param1", SqlDbType.VarChar, 255).Value = filename

            ' The stored procedure writes the backup file at the path in @Param1. A procedure
            ' error raises a SqlException and sets errbackup.
            cmd.ExecuteNonQuery()

            conn.Close()

            ' DoEvents lets the form repaint between the blocking database calls and the file
            ' copy.
            Application.DoEvents()

        Catch ex As Exception
            ' Errors from the dialog, the query or the procedure all land here, which skips the
            ' whole copy phase.
            errbackup = True
            If conn IsNot Nothing Then conn.Dispose()
            Select Case My.Settings.idioma
                Case "it-IT"
                    MessageBox.Show("Errore durante il backup!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case "fr-FR"
                    MessageBox.Show("Erro ao efectuar cópia de segurança!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case "en-EN"
                    MessageBox.Show("Error making the backup!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case "pt-PT"
                    MessageBox.Show("Erro ao efectuar cópia de segurança!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case "es-ES"
                    MessageBox.Show("Error al hacer copia de seguridad!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case Else
                    MessageBox.Show("Erro ao efectuar cópia de segurança!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Select
            Application.DoEvents()
        End Try

        If errbackup = False Then

            ' A second connection reads PBACKUP, the folder this machine opens to reach the file
            ' the procedure wrote. It must name the same place as PBACKUPLOCAL, or the copy below
            ' finds nothing.
            Dim connori As New SqlClient.SqlConnection(My.Settings.BrirobexConnectionString)

            Dim cmdori As New SqlClient.SqlCommand

            cmdori.CommandType = CommandType.Text
            cmdori.CommandText = "SELECT PBACKUP FROM CONFIGURACOES"
            cmdori.Connection = connori

            Dim vdir As String

            Try
                connori.Open()

                vdir = CStr(cmdori.ExecuteScalar())
            Catch ex As Exception
                MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Leaving here still runs the Finally that closes connori. The success message is
                ' not shown.
                Exit Sub
            Finally
                connori.Close()
            End Try

            ' This name must match the one given to the stored procedure. It is rebuilt from the
            ' date captured before the backup step.
            Dim day As String = backupDate.Day.ToString

            If day.Length = 1 Then
                day = "0" & day
            End If

            Dim month As String = backupDate.Month.ToString

            If month.Length = 1 Then
                month = "0" & month
            End If

            Try
                ' Overwrite is True, so an existing file at the chosen path is replaced. The
                ' server copy is deleted only after the copy succeeds.
                My.Computer.FileSystem.CopyFile(vdir & "I" & day & month & backupDate.Year.ToString & ".bak", tempbackup, True)
                Application.DoEvents()
                My.Computer.FileSystem.DeleteFile(vdir & "I" & day & month & backupDate.Year.ToString & ".bak")
                Application.DoEvents()
            Catch es As Exception
                Try
                    ' The second attempt looks for the same name ending in ".b". That is the form
                    ' the name takes where the server's procedure still cuts the path to 20
                    ' characters. Any failure here is shown in full and suppresses the success
                    ' message.
                    My.Computer.FileSystem.CopyFile(vdir & "I" & day & month & backupDate.Year.ToString & ".b", tempbackup, True)
                    Application.DoEvents()
                    My.Computer.FileSystem.DeleteFile(vdir & "I" & day & month & backupDate.Year.ToString & ".b")
                    Application.DoEvents()
                Catch ex As Exception
                    MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    errbackup = True
                End Try
            End Try

            Application.DoEvents()

            ' errbackup is still False here only if the first phase succeeded and either the
            ' ".bak" or the ".b" copy-and-delete succeeded.
            If errbackup = False Then

                ' The languages follow the same pattern as the error messages: only it-IT, en-EN
                ' and es-ES get their own text.
                Select Case My.Settings.idioma
                    Case "it-IT"
                        MessageBox.Show("Backup completato con successo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "fr-FR"
                        MessageBox.Show("Cópia de segurança efectuada com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "en-EN"
                        MessageBox.Show("Backup completed successfully!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "pt-PT"
                        MessageBox.Show("Cópia de segurança efectuada com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "es-ES"
                        MessageBox.Show("Copia de seguridad se ha realizado correctamente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case Else
                        MessageBox.Show("Cópia de segurança efectuada com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select
                Application.DoEvents()
            End If

        End If

        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Like most handlers here, it logs the click and then opens a child form by type, passing the
    ''' sender, True and Nothing.
    ''' </summary>
    Private Sub ButtonItem97_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem97.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem97.Text)
        AddChildForm(Of ResPagamentos)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem98_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem98.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem98.Text)
        AddChildForm(Of ResPagamentos_FOR)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem92_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem92.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem92.Text)
        AddChildForm(Of Comissoes_Vendedor)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem96_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem96.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem96.Text)
        ' TipoDocumento is set before the Documentos form is created, so it must come first.
        ' Instead of Nothing, the last argument is a string made from the sender's text and hash
        ' code. The form returned is kept in ChildDocumentos.
        TipoDocumento = "15"
        ChildDocumentos = AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
    End Sub

    Private Sub ButtonItem99_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem99.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem99.Text)
        AddChildForm(Of MapaDespesas)(sender, True, Nothing)
    End Sub

    Private Sub ButtonX23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX23.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX23.Text)
        ' The new language is saved before the question, so it stays in effect at the next start
        ' even if the user answers No.
        My.Settings.idioma = "it-IT"
        My.Settings.Save()
        If MessageBox.Show("È necessario riavviare il programma per modificare la configurazione." & Chr(13) & Chr(10) & "Vuoi riavviare adesso ?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' DeleteUser is called with the logged-in name, then Update writes the pending changes
            ' of the ON_USERS2 table before the restart.
            ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
            ON_USERS2TableAdapter.Update(BrirobexDataSet.ON_USERS2)

            Try
                ' sair is set True before Application.Restart. Any exception from the restart is
                ' caught and ignored, leaving the program running.
                sair = True
                Application.Restart()
            Catch ex As Exception
            End Try

        End If

    End Sub

    Private Sub ButtonItem100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem100.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem100.Text)
        AddChildForm(Of VerChanges)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem101.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem101.Text)
        AddChildForm(Of Retencoes_Clientes)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem102.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem102.Text)
        AddChildForm(Of Retencoes_Fornecedores)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem103.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem103.Text)
        AddChildForm(Of Top10Clientes)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem104.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem104.Text)
        AddChildForm(Of AnaliseCliente)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem105.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem105.Text)
        AddChildForm(Of Recapitulativo)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem51.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem51.Text)
        AddChildForm(Of RecapitulativoFor)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem8.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem8.Text)
        AddChildForm(Of ListEstOrcamentos)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem50.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem50.Text)
        AddChildForm(Of Controlo_Linhas)(sender, True, Nothing)
    End Sub

    Private Sub ButtonX21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX21.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX21.Text)
        AddChildForm(Of Bancos)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem47.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem47.Text)
        AddChildForm(Of TalaoDeposito)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem66.Click
        ' The log line gets a " - Clientes" suffix. The Letras form receives "Create" followed by
        ' three empty strings.
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem66.Text & " - Clientes")
        AddChildFormArgs(GetType(Letras), sender, New Object() {"Create", "", "", ""}, True, Nothing)

    End Sub

    Private Sub ButtonItem106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem106.Click
        ' This mirrors the handler above for Letras_For, logged with " - Fornecedores".
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem106.Text & " - Fornecedores")
        AddChildFormArgs(GetType(Letras_For), sender, New Object() {"Create", "", "", ""}, True, Nothing)

    End Sub

    Private Sub ButtonX34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX34.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonX34.Text)
        AddChildForm(Of ComunicaStocks)(sender, True, Nothing)
    End Sub

#Region "Centros de Custos"

    Private Sub ButtonItem108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem108.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem108.Text)
        ' CentrosCustos receives the single argument "Normal".
        AddChildFormArgs(GetType(CentrosCustos), sender, New Object() {"Normal"}, True, Nothing)
    End Sub

#End Region

    Private Sub ButtonItem95_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem95.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem95.Text)
        AddChildForm(Of ComprasArtigos)(sender, True, Nothing)
    End Sub

    Private Sub ButtonItem85_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem85.Click
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & ButtonItem85.Text)

        ' The licence result goes through CStr and then Val. Any value of zero or more blocks the
        ' help window, and only a negative one lets it open: -5 opens it, 0 blocks it. A
        ' non-numeric or empty result gives Val = 0 and so also blocks.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        AddChildForm(Of Ajuda)(sender, True, Nothing)
    End Sub


End Class
