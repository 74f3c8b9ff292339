Imports System.IO
Imports System.Security.Cryptography
Imports System.Xml
Imports System.Net
Imports Microsoft.Win32

Public Class FrmPelvaLix
    Private updaterVersion As String = "v2"

    ' update control variables
    Private cancelCount As Integer = 5
    Private retryCount As Integer = 6                   '3 tries on the main server + 3 tries on the backup server
    Private useBackupServer As Boolean = False
    Private backupCreated As Boolean = False

    ' main server variables
    Private updateServer As String
    Private updateUserName As String
    Private updatePassword As String
    Private updateFileName As String
    Private changesFileName As String
    Private strFileSizeName As String
    Private checksumFileName As String
    Private updataFileName As String

    ' backup server variables
    Private updateServerBak As String = My.Settings.UpdateServerBak
    Private updateUserNameBak As String = My.Settings.UpdateUserNameBak
    Private updatePasswordBak As String = My.Settings.UpdatePasswordBak
    Private updateFileNameBak As String = "ftp://" & My.Settings.UpdateServerBak & "/public_html/UPDATES/v2/INO/update.txt"
    Private changesFileNameBak As String = "ftp://" & My.Settings.UpdateServerBak & "/public_html/UPDATES/v2/INO/Changes.log"
    Private strFileSizeNameBak As String = "ftp://" & My.Settings.UpdateServerBak & "/public_html/UPDATES/v2/INO/updata.fsz"
    Private checksumFileNameBak As String = "ftp://" & My.Settings.UpdateServerBak & "/public_html/UPDATES/v2/INO/updata.csm"
    Private updataFileNameBak As String = "ftp://" & My.Settings.UpdateServerBak & "/public_html/UPDATES/v2/INO/updata.zip"

    ' database related variables
    Private databaseParams As Dictionary(Of String, String)

    ' ftp related variables
    Private ftpClient As WebClient                      ' defines object to get into ftp server
    Private strUpdateFile As String                     ' realmente vai buscar as info
    Private strChangesFile As String                    ' realmente vai buscar as info
    Private intFileSize As Integer
    Private strChecksumFile As String

    ' updater related variables
    Private appDirectory As String = Application.StartupPath
    Private tempDirectory As String = Path.Combine(Path.GetTempPath(), "PelvaLix") ' changed for .NET 4.0 and win8 compatibility
    Private tempUpdataDirectory As String = Path.Combine(tempDirectory, "updata")
    Private tempUpdataBakDirectory As String = Path.Combine(tempDirectory, "updata_bak")
    Private versionFile As String = Path.Combine(appDirectory, "versao.log")
    Private isRebootRequired As Boolean = False

    ''' <summary>
    ''' show updater form. verify if update(s) are available.
    ''' </summary>
    Private Sub FrmPelvaLix_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' verify license expiration date
        If (Val(CStr(Verifica_Validade_Licensa())) >= 0) Then
            Call ShowMessage("Validade da licença de utilização expirada!", New Exception("Validade da licença de utilização expirada!"), True, True, False)
            Return
        End If

        Call StartUpdate()
    End Sub

    ''' <summary>
    ''' prepare the update and verify if update(s) are available (once the license is valid).
    ''' </summary>
    Private Sub StartUpdate()
        ' delete log file
        Try
            File.Delete(Path.Combine(appDirectory, "PelvaLix.log"))
        Catch ex As Exception
            Call ShowMessage("erro ao preparar atualização!", ex, True, True, False)
        End Try


        ' start updater
        Call ShowMessage(message:="a iniciar...")

        ' prapare update
        For Each pdbFile As String In Directory.GetFiles(appDirectory, "*.pdb")
            Try
                File.Delete(pdbFile)
            Catch ex As Exception
                ' do nothing
            End Try
        Next

        Try
            ' delete updata.bak.zip
            File.Delete(Path.Combine(appDirectory, "updata.bak.zip"))

            ' prepare temporary download location
            If (Directory.Exists(tempDirectory)) Then Directory.Delete(tempDirectory, True)
            Directory.CreateDirectory(tempDirectory)

            ' prepare temporary update file location
            Directory.CreateDirectory(tempUpdataDirectory)
        Catch ex As Exception
            Call ShowMessage("erro ao preparar atualização!", ex, True, True, False)
        End Try

        ' verify/install prerequisites
        Call ShowMessage(message:="a verificar/instalar prerrequisitos...")
        If (UpdatePrerequisites() = False) Then Exit Sub

        ' verify/update application configuration file
        Call ShowMessage(message:="a verificar/atualizar ficheiro de configuração da aplicação...")
        If (UpdateApplicationConfig() = False) Then Exit Sub

        ' verify if update argument is passed
        Dim verifyDatabaseUpdate As Boolean = False
        For Each arg As String In My.Application.CommandLineArgs
            If (arg.Equals("server")) Then verifyDatabaseUpdate = True
        Next

        ' update server if correct argument is passed
        If (verifyDatabaseUpdate = True) Then
            Call ShowMessage(message:="a verificar/atualizar servidor (base de dados) da aplicação...")
            If (UpdateDatabaseStructure() = False) Then Return
        End If

        ' get database connection parameters
        Call ShowMessage(message:="a ligar a base de dados...")
        databaseParams = GetDatabaseParams()

        If (IsNothing(databaseParams)) Then Exit Sub

        ' set update parameters
        Me.updateServer = databaseParams.Item("Server")
        Me.updateUserName = databaseParams.Item("Username")
        Me.updatePassword = SimpleCrypt(databaseParams.Item("Password"))                                                                        ' uncrypt passwords
        Me.updateFileName = databaseParams.Item("UpdateFile").Replace("/UPDATES/", String.Concat("/UPDATES/", Me.updaterVersion, "/"))          ' update to default update path (FTP://URL/public_html/UPDATES/v2/.../update.txt)
        Me.changesFileName = databaseParams.Item("ChangesFile").Replace("/UPDATES/", String.Concat("/UPDATES/", Me.updaterVersion, "/"))        ' update to default update path (FTP://URL/public_html/UPDATES/v2/.../Changes.log)
        Me.strFileSizeName = Me.updateFileName.Substring(0, Me.updateFileName.LastIndexOf("/"c)) & "/updata.fsz"                                ' get update files size url
        Me.checksumFileName = Me.updateFileName.Substring(0, Me.updateFileName.LastIndexOf("/"c)) & "/updata.csm"                              ' get update files checksum url
        Me.updataFileName = Me.updateFileName.Substring(0, Me.updateFileName.LastIndexOf("/"c)) & "/updata.zip"                                 ' get update files package url

        ' load and show Title and current version
        Call LoadTitleAndVersion()

        ' verify updates
        Me.useBackupServer = False
        Dim gotErrors As Boolean = False
        Dim hasUpdates As Boolean = HasUpdate(useBackup:=useBackupServer, hasErrors:=gotErrors)

        ' if we cannot connect with the main server, try backup server
        If (gotErrors = True) Then
            useBackupServer = True
            gotErrors = False
            hasUpdates = HasUpdate(useBackup:=useBackupServer, hasErrors:=gotErrors)
        End If

        ' if we cannot verify updates, terminate
        If (gotErrors = True) Then
            Call ShowMessage("Não é possível verificar atualizações!", Nothing, False, True, False)
            Return
        End If

        If (hasUpdates = True) Then
            ' updates available
            Call ShowMessage(message:="atualizações disponíveis!")
            ' show files changed
            RtfChanges.Text = strChangesFile
            ' start update countdown
            BtnCancel.Enabled = True
            TmrCancel.Enabled = True
        Else
            ' no updates. terminate
            Call ShowMessage("sem atualizações.", Nothing, False, True, False)
        End If
    End Sub

    ''' <summary>
    ''' Under Mono a message box or DoEvents run after this window has closed takes the quit message that would end
    ''' the program, and the process stays alive with no window; there, once no window is left, the program ends,
    ''' as it does on Windows when its window closes (only when the updater is the program run, not a caller of it).
    ''' </summary>
    Private Sub FrmPelvaLix_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Type.GetType("Mono.Runtime") Is Nothing OrElse Reflection.Assembly.GetEntryAssembly() IsNot GetType(FrmPelvaLix).Assembly Then Return

        Dim waitForWindows As New Timer With {.Interval = 200}
        AddHandler waitForWindows.Tick, Sub()
                                            If Application.OpenForms.Count = 0 Then End
                                        End Sub
        waitForWindows.Start()
    End Sub

    ''' <summary>
    ''' updater timer cancel count
    ''' </summary>
    Private Sub TmrCancel_Tick(sender As Object, e As EventArgs) Handles TmrCancel.Tick
        cancelCount -= 1
        BtnCancel.Text = "Cancelar (" & Me.cancelCount.ToString() & ")"

        If Me.cancelCount = 0 Then
            ' disable timer
            TmrCancel.Enabled = False

            ' start update process
            BtnCancel.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            BtnCancel.Text = "Updating..."

            Call DoBackup()             ' create backup
            If (Me.backupCreated = True) Then Call DoUpdate(useBackupServer) ' do update
        End If
    End Sub

    ''' <summary>
    ''' check/install prerequisites
    ''' </summary>
    ''' <returns>true or false</returns>
    Private Function UpdatePrerequisites() As Boolean
        Dim prerequisiteName As String = ""

        ' prerequisite not detected. install it.
        If (Me.HasDotNetFrameworkV4() = False) Then
            Dim pathInstaller As String = Path.Combine(Me.appDirectory, "dotNetFx40_Full_setup.exe")
            Dim pathInstallerLog As String = Path.Combine(Me.appDirectory, "dotNetFx40_Full_setup.exe.log.txt")

            ' build message to show to user.
            Dim msg As String = ""
            msg &= "O PelvaLix necessita de efetuar uma atualização no Windows." & vbCrLf & vbCrLf
            msg &= "Caso lhe seja pedido, no formulário seguinte, introduza as credenciais de Administração." & vbCrLf & vbCrLf
            msg &= "Caso não disponha das credenciais, contacte o Administrador, uma vez que a atualização não pode prosseguir." & vbCrLf & vbCrLf
            msg &= "Em último caso pode atualizar mais tarde (não recomendado)." & vbCrLf & vbCrLf
            msg &= "É importante manter o seu sistema atualizado, pois são disponibilizadas novas funcionalidades e correção de bugs!"

            prerequisiteName = "Microsoft .NET Framework 4.0"

            ' show message
            MessageBox.Show(msg, "IMPORTANTE!", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)

            Dim installer As Process = Nothing

            ' execute installer
            Try
                installer = Process.Start(pathInstaller, "/passive /norestart /ChainingPackage ""PelvaLix"" /log """ & pathInstallerLog & """")
                installer.WaitForExit()
            Catch ex As Exception
                Call ShowMessage("A atualização foi interrompida!", ex, True, True, True)
                Return False
            End Try

            ' execute installer
            If (IsNothing(installer) = False) Then
                ' read exit code. check installer error codes here -> https://msdn.microsoft.com/en-us/library/ee942965(v=vs.110).aspx
                Select Case installer.ExitCode
                    Case 0 ' success
                        Call ShowMessage("prerrequisito [" & prerequisiteName & "] instalado com sucesso.")
                    Case 1602 ' user cancel
                        Call ShowMessage("A atualização foi cancelada!", New Exception("user cancel error."), True, True, True)
                        Return False
                    Case 1603 ' unexpected error
                        Call ShowMessage("A atualização foi interrompida devido a um erro inesperado!", New Exception("unexpected error."), True, True, False)
                        Return False
                    Case 1641, 3010 ' ERROR_SUCCESS_REBOOT_INITIATED = 1641 -> A restart by an administrator or by a Windows Installer package has been initiated - ERROR_SUCCESS_REBOOT_REQUIRED = 3010 -> A reboot is required
                        Me.isRebootRequired = True
                        Call ShowMessage("prerrequisito [" & prerequisiteName & "] instalado com sucesso. Após a Atualização é necesário reiniciar o computador!", Nothing, True, False, True)
                    Case 5100 ' requisites error.
                        Call ShowMessage("A atualização foi terminada sem exito devido a falha nos requisitos!", New Exception("requisites failure error."), True, True, True)
                        Return False
                End Select
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' check/update application config file
    ''' </summary>
    ''' <returns>true or false</returns>
    Private Function UpdateApplicationConfig() As Boolean
        Dim configFileToUpdate As String = ""
        Dim xdoc As New System.Xml.XmlDocument
        Dim configElements As XmlNodeList
        Dim configRootElement As XmlNode

        ' v4.0 set config file to update
        Select Case My.Settings.Versao
            Case "INO"
                configFileToUpdate = Path.Combine(Me.appDirectory, "Brirobex Glass.exe.config")
            Case "IND"
                configFileToUpdate = Path.Combine(Me.appDirectory, "Brirobex Industry.exe.config")
            Case "IOP", "IOS", "IOB", "OPT"

        End Select

        If (configFileToUpdate = "") Then Return True

        ' load .config file
        Try
            xdoc.Load(configFileToUpdate)
        Catch ex As Exception
            Call ShowMessage("Ocorreu um erro ao ler o ficheiro de configuração. O ficheiro não será atualizado e a atualização não pode prosseguir", ex, True, True, True)
            Return False
        End Try

        ' check if runtime elements exists in file
        configElements = xdoc.GetElementsByTagName("startup")

        If (configElements.Count = 0) Then
            ' v4.0 config file update
            configElements = xdoc.GetElementsByTagName("configuration")

            ' check if configuration element exists in file
            If (configElements.Count = 0) Then
                Call ShowMessage("Ocorreu um erro ao interpretar o ficheiro de configuração (.NETFramework V4.0 Config). A atualização não pode prosseguir", New Exception("configuration element not found."), True, True, True)
                Return False
            End If

            configRootElement = configElements(0)

            ' create config node
            Dim configElement As XmlElement = xdoc.CreateElement("startup")

            ' append config node to document
            Try
                configElement.InnerXml = "<supportedRuntime version = ""v4.0"" sku="".NETFramework,Version=v4.0"" />"
                configRootElement.AppendChild(configElement)
            Catch ex As Exception
                Call ShowMessage("Ocorreu um erro ao atualizar o ficheiro de configuração (.NETFramework V4.0 Config). A atualização não pode prosseguir", ex, True, True, True)
                Return False
            End Try

            ' save config file
            Try
                xdoc.Save(configFileToUpdate)
            Catch ex As Exception
                Call ShowMessage("Ocorreu um erro ao gravar o ficheiro de configuração (.NETFramework V4.0 Config). A atualização não pode prosseguir", ex, True, True, True)
                Return False
            End Try
        End If

        Return True
    End Function


    ''' <summary>
    ''' update database structure
    ''' </summary>
    ''' <returns>true or false</returns>
    Private Function UpdateDatabaseStructure() As Boolean
        Dim updater As DatabaseUpdater = Nothing

        ' prepare database updates
        Try
            updater = New DatabaseUpdater
        Catch ex As System.Exception
            Call ShowMessage("A atualização foi terminada sem exito devido a erros na preparação das atualizações à base de dados (UpdateDatabaseStructure)!", ex, True, True, False)
            Return False
        End Try

        ' update database
        Try
            updater.Update()
        Catch ex As System.Exception
            Call ShowMessage("A atualização foi terminada sem exito devido a erros na atualização à base de dados (UpdateDatabaseStructure)!", ex, True, True, False)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' check if updates are available
    ''' </summary>
    ''' <param name="useBackup">use backup server</param>
    ''' <param name="hasErrors">has errors</param>
    ''' <returns>has updates</returns>
    Private Function HasUpdate(Optional ByVal useBackup As Boolean = False, Optional ByRef hasErrors As Boolean = False) As Boolean
        ' ping server first: some (old versions of) antivirus blocks the connection when the check fails!
        Call ShowMessage("a ligar a servidor de atualizações (" & If(useBackup = True, Me.updateServerBak, Me.updateServer) & ")...")

        Try
            If (My.Computer.Network.Ping(If(useBackup = True, Me.updateServerBak, Me.updateServer), 5000) = False) Then
                hasErrors = True
                Call ShowMessage("erro ao verificar servidor de actualizações (" & If(useBackup = True, Me.updateServerBak, Me.updateServer) & ")!", New Exception("ping request timed out."), True, False, False)
            End If
        Catch ex As System.Exception
            hasErrors = True
            Call ShowMessage("erro ao verificar servidor de actualizações (" & If(useBackup = True, Me.updateServerBak, Me.updateServer) & ")!", ex, True, False, False)
        End Try

        If (hasErrors = False) Then
            ' Define a new instance of the WebClient with the FTP login arguments, then get the file name and changes file
            Call UpdaterServerLogin(useBackup)

            Call ShowMessage("a recolher metadados do servidor de atualizações...")

            Try
                ' get update file (update.txt) and changes file (Changes.log)
                Me.strUpdateFile = ftpClient.DownloadString(If(useBackup = True, Me.updateFileNameBak, Me.updateFileName))
                Me.strChangesFile = ftpClient.DownloadString(If(useBackup = True, Me.changesFileNameBak, Me.changesFileName))

                ' get update file size (old update.fsz always 159 bytes)
                Try
                    Me.intFileSize = Integer.Parse(ftpClient.DownloadString(If(useBackup = True, Me.strFileSizeNameBak, Me.strFileSizeName)))
                Catch ex As Exception
                    ' if we cant convert (file(s) not found...), set a ridiculous high value to circumvent the progressbar error
                    Me.intFileSize = 999999999
                End Try

                ' get checksum file
                Me.strChecksumFile = ftpClient.DownloadString(If(useBackup = True, Me.checksumFileNameBak, Me.checksumFileName))
            Catch ex As System.Exception
                hasErrors = True
                Call ShowMessage("erro ao recolher metadados do servidor de actualizações (" & If(useBackup = True, Me.updateFileNameBak, Me.updateFileName) & ").", ex, True, False, False)
            Finally
                ' close the connection to free memory
                Call UpdaterServerLogout()
            End Try
        End If

        If (hasErrors = True) Then
            Return True
        Else
            ' we have updates on the server, get the current version and the server version. if they are diferent, we have updates...
            lblNewVersion.Text = Me.strUpdateFile.Split("|"c)(0).Trim()

            ' if updates are blocked, show message
            If (lblNewVersion.Text = "UPDATES BLOQUEADOS") Then
                Call ShowMessage("updates temporariamente desactivados!", Nothing, False, True, False)
                Return False
            End If

            ' if updates are not blocked, check versions:
            '       return false if the app version == updater version
            '       return true if the app version != updater version
            If (StrComp(Me.lblBuild.Text, Me.lblNewVersion.Text) = 0) Then Return False Else Return True
        End If
    End Function

    ''' <summary>
    ''' create backup
    ''' </summary>
    Private Sub DoBackup()
        Call ShowMessage("a criar ponto de restauro...")

        Try
            ' compres files and save as updata.bak.zip
            Using zip As New Ionic.Zip.ZipFile
                zip.ParallelDeflateThreshold = -1                                   ' Turning off the  parallel compressor (in V1.9) or setting the buffer size to negative gives maximum speed.
                zip.BufferSize = 1000000                                            ' avoid compresses greater than 2 GB and set the buffer size
                zip.CodecBufferSize = 1000000                                       ' avoid compresses greater than 2 GB and set the buffer size
                zip.AddDirectory(Me.appDirectory)                                   ' add full directory
                zip.Save(Path.Combine(Me.tempDirectory, "updata.bak.zip"))          ' save zip
            End Using

            ' copy back root folder of the program
            FileCopy(Path.Combine(Me.tempDirectory, "updata.bak.zip"), Path.Combine(Me.appDirectory, "updata.bak.zip"))
            Me.backupCreated = True
        Catch ex As Exception
            Call ShowMessage("erro ao criar ponto de restauro...", ex, True, True, False)
        End Try
    End Sub

    ''' <summary>
    ''' do update
    ''' </summary>
    ''' <param name="useBackup">use backup server</param>
    Private Sub DoUpdate(Optional ByVal useBackup As Boolean = False)
        ' initialize progressbar
        PgbCurrentFiles.Maximum = Me.intFileSize
        PgbCurrentFiles.Value = 0

        Call ShowMessage("a iniciar download de updates...")

        ' do the login to the FTP server
        Call UpdaterServerLogin(useBackup)

        ' Register any method that wants to be updated as the file is downloaded...
        ' Call UpdaterServerLogin() before this line, otherwise we get a null object reference
        AddHandler ftpClient.DownloadProgressChanged, AddressOf WebClient_ProgressChanged                                           ' Triggers the method below to update the progress bar...

        ' Register the After Download Completed Method which will be fired when the download has completed 
        ' Call UpdaterServerLogin() before this line, otherwise we get a null object reference
        AddHandler ftpClient.DownloadFileCompleted, AddressOf WebClient_DownloadCompleted

        ' Download the updata.zip file from the FTPP to directory specified...
        ' Call UpdaterServerLogin() before this line, otherwise we get a null object reference
        ftpClient.DownloadFileAsync(New Uri(If(useBackup = True, Me.updataFileNameBak, Me.updataFileName)), Path.Combine(Me.tempDirectory, "updata.zip"))

        ' close the ftp connection. we release necessary resources.
        Call UpdaterServerLogout()
    End Sub

    ''' <summary>
    ''' update progress bar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub WebClient_ProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        ' updating the UI...
        PgbCurrentFiles.Value = CInt(e.BytesReceived)
    End Sub

    ''' <summary>
    ''' detect completeded downloads and activate/disable updater timer
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub WebClient_DownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        Dim abortUpdate As Boolean = False

        ' let's detect download error first
        ' check if we have any download errors
        ' 1 - canceled
        If e.Cancelled Then
            Call ShowMessage("download de updates efectuado com erro!", New Exception("download error: canceled!"), True, True, False)
            abortUpdate = True
        End If

        ' 2 - timeout, connection and other errors 
        If (abortUpdate = False And Not e.Error Is Nothing) Then
            retryCount -= 1

            ' if retrycounter is > 0, we retry, otherwise we abort update
            If (retryCount >= 0) Then
                Call ShowMessage(("download de updates efectuado com erro... a repetir (" & retryCount & ") processo de download."))

                ' try to do download again. the last 3 tries on the backup server.
                ' try 4 (1 left)   = force use backup server = True (retryCount < 3)
                ' try 5 (2 lefts)  = force use backup server = True (retryCount < 3)
                ' try 6 (3 lefts)  = force use backup server = True (retryCount < 3)
                '
                Call DoUpdate(If(retryCount < 3 OrElse useBackupServer, True, False))
                Return 'if we are here we need to wait. dont let the updater countdown and do the backup stuff...

            Else
                Call ShowMessage("download de updates efectuado com erro!", New Exception("download error: " & e.Error.Message & "."), True, True, False)
                abortUpdate = True
            End If
        End If

        ' update progress bar
        PgbCurrentFiles.Value = PgbCurrentFiles.Maximum
        PgbCurrentFiles.Value = PgbCurrentFiles.Maximum - 1

        ' is noob know this way we can do a circle in the progressbar to stay alive while the file(s) is/are checksummed...
        Call ShowMessage(message:="a verificar integridade dos updates...")

        ' 3 - file checksum error
        If abortUpdate = False AndAlso Me.strChecksumFile <> GetFileChecksum(Path.Combine(Me.tempDirectory, "updata.zip")) Then
            retryCount -= 1

            ' if retrycounter is > 0, we retry, otherwise we abort update
            If (retryCount >= 0) Then
                Call ShowMessage(("integridade de updates verificada com erro... a repetir (" & retryCount & ") processo de download."))

                ' try to do download again. the last 3 tries on the backup server.
                ' try 4 (1 left)   = force use backup server = True (retryCount < 3)
                ' try 5 (2 lefts)  = force use backup server = True (retryCount < 3)
                ' try 6 (3 lefts)  = force use backup server = True (retryCount < 3)
                '
                Call DoUpdate(If(retryCount < 3 OrElse useBackupServer, True, False))
                Return 'if we are here we need to wait. dont let the updater countdown and do the backup stuff...
            Else
                Call ShowMessage("integridade de updates verificada com erro!", New Exception("checksum comparation error [server: " & Me.strChecksumFile & " | client: " & GetFileChecksum(Path.Combine(Me.tempDirectory, "updata.zip")) & "]."), True, True, False)
                abortUpdate = True
            End If
        End If

        ' update only if no error is detected
        If (abortUpdate = False) Then
            Call ShowMessage(message:="a atualizar...")

            ' terminate the current application bedore updating
            Try
                Call Me.TerminateApp()
            Catch ex As System.Exception
                Call ShowMessage("erro ao encerrar Aplicação. impossível atualizar!", ex, True, True, False)
                Return
            End Try

            ' in case of update error, we do a rollback copy (apply updata.bak.zip)
            ' so, lets use a Try-Catch here to have errors on both file copies
            Dim copyError As System.Exception = Nothing
            Dim copyErrorList As New List(Of String)

            ' update: extract updata.zip and copy/overwrite to folders and files only, not replacing folders
            Try
                ' extract updata.zip
                Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(Path.Combine(Me.tempDirectory, "updata.zip"))
                    For Each entry As Ionic.Zip.ZipEntry In zip
                        entry.Extract(tempUpdataDirectory, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                    Next
                End Using

                ' replace the files on updata.bak.zip
                ' we use Directory Info and File Copy to copy a directory and its contents to a new location while maintaining folder structures
                ' replace files and folders only (maintaining folder structures)
                Dim di As DirectoryInfo = New DirectoryInfo(Me.tempUpdataDirectory)

                For Each curFile As FileInfo In di.GetFiles()
                    curFile.CopyTo(Path.Combine(Me.appDirectory, curFile.Name), True)
                Next

                ' if necessary create missing app directories
                Dim updataRoot As String = di.FullName
                For Each curDirectory In di.GetDirectories("*", SearchOption.AllDirectories)
                    Dim relativeDirectory As String = curDirectory.FullName.Substring(updataRoot.Length).TrimStart(Path.DirectorySeparatorChar)
                    If Not Directory.Exists(Path.Combine(Me.appDirectory, relativeDirectory)) Then Directory.CreateDirectory(Path.Combine(Me.appDirectory, relativeDirectory))

                    ' multiple files and subfolder files
                    di = New DirectoryInfo(curDirectory.FullName)
                    For Each curFile As FileInfo In di.GetFiles()
                        curFile.CopyTo(Path.Combine(Path.Combine(Me.appDirectory, relativeDirectory), curFile.Name), True)
                    Next
                Next
            Catch ex As System.Exception
                copyError = ex
            End Try

            ' if an update error has been detected, rollback updata.bak.zip
            If Not copyError Is Nothing Then
                Using zip As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(Path.Combine(Me.tempDirectory, "updata.bak.zip"))
                    For Each entry As Ionic.Zip.ZipEntry In zip
                        If Not {
                            "Ionic.Zip.dll",                                        ' do not extract Ionic.Zip.dll
                            "PelvaLix.log",                                     ' do not extract PelvaLix.log
                            "PelvaLix.exe",                                     ' do not extract PelvaLix.exe
                            "PelvaLix.pdb",                                     ' do not extract PelvaLix.pdb
                            "PelvaLix.vshost.exe"                               ' do not extract PelvaLix.vshost.exe
                        }.Contains(entry.FileName) Then
                            Try
                                entry.Extract(tempUpdataBakDirectory, Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
                            Catch ex As System.Exception
                                copyErrorList.Add(entry.FileName)
                            End Try
                        End If
                    Next
                End Using

                ' copy back the files on updata.bak.zip
                If Directory.Exists(tempUpdataBakDirectory) Then
                    ' replace files and folders only (maintaining folder structures)
                    Dim di As DirectoryInfo = New DirectoryInfo(tempUpdataBakDirectory)

                    For Each curFile As FileInfo In di.GetFiles()
                        Try
                            curFile.CopyTo(Path.Combine(Me.appDirectory, curFile.Name), True)
                        Catch ex As System.Exception
                            copyErrorList.Add(curFile.Name)
                        End Try
                    Next

                    For Each bakDirectory As DirectoryInfo In di.GetDirectories("*", SearchOption.AllDirectories)
                        Dim bakRelativeDirectory As String = bakDirectory.FullName.Substring(di.FullName.Length).TrimStart(Path.DirectorySeparatorChar)
                        For Each curFile As FileInfo In bakDirectory.GetFiles()
                            Try
                                Directory.CreateDirectory(Path.Combine(Me.appDirectory, bakRelativeDirectory))
                                curFile.CopyTo(Path.Combine(Path.Combine(Me.appDirectory, bakRelativeDirectory), curFile.Name), True)
                            Catch ex As System.Exception
                                copyErrorList.Add(Path.Combine(bakRelativeDirectory, curFile.Name))
                            End Try
                        Next
                    Next
                End If

                If copyErrorList.Count > 0 Then
                    Call ShowMessage("erro ao atualizar. erro(s) ao anular a tentativa de atualização!", New Exception("file extract and replace error(s) on update: " & copyError.Message & ". file extract and replace error(s) on rollback: " & String.Join(",", copyErrorList.ToArray)), True, True, True)
                Else
                    ' show update error
                    Call ShowMessage("atualização anulada devido a erros!", copyError, True, True, True)
                End If
            End If

            ' register optimal ocx dll
            If (File.Exists(Path.Combine(Me.appDirectory, "OPTIMAL2DX.DLL"))) Then Shell("REGSVR32 /S """ & Path.Combine(Me.appDirectory, "OPTIMAL2DX.DLL") & "", AppWinStyle.Hide)
        End If

        ' terminate updater
        Call TerminateAndLoadApp()
    End Sub

    ''' <summary>
    ''' cancel updater
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        TmrCancel.Enabled = False
        Call TerminateAndLoadApp()
    End Sub

    '====================

    ''' <summary>
    ''' get database parameters
    ''' </summary>
    Private Function GetDatabaseParams() As Dictionary(Of String, String)
        Dim dbConnection As SqlClient.SqlConnection = Nothing
        Dim dbCommand As SqlClient.SqlCommand = Nothing
        Dim dbDataReader As SqlClient.SqlDataReader = Nothing
        Dim dbParameters As Dictionary(Of String, String) = Nothing
        Dim cpassword As String = String.Empty
        Dim dbConnectionString As String = String.Empty

        ' set connection string
        dbConnectionString = My.Settings.ConnectionString

        ' replace valid connection string separator
        dbConnectionString = dbConnectionString.Replace(" = ", "=").Replace(" =", "=").Replace("= ", "=").Trim()

        ' decode password if necessary. default value: CPassword
        cpassword = GetValueFromConectionString(dbConnectionString, "CPassword")

        ' decode password if necessary (update connection string and replace password)
        If (cpassword <> String.Empty) Then
            dbConnectionString = dbConnectionString.Replace("CPassword=" & cpassword, "Password=" & SimpleCrypt((cpassword)))
        End If

        ' connect to database server
        dbConnection = New SqlClient.SqlConnection(dbConnectionString)

        Try
            dbConnection.Open()
        Catch ex As System.Exception
            Call ShowMessage("erro ao aceder ao servidor de base de dados(" & GetValueFromConectionString(My.Settings.ConnectionString, "Data Source") & "). A tentar novamente...")
            Try
                dbConnection.Open()
            Catch ex2 As System.Exception
                dbConnection.Close()
                dbConnection.Dispose()

                Call ShowMessage("erro ao aceder ao servidor de base de dados(" & GetValueFromConectionString(My.Settings.ConnectionString, "Data Source") & ")!", ex2, True, True, False)
                GetDatabaseParams = Nothing
                Exit Function
            End Try
        End Try

        ' get updater settings from database
        dbCommand = New SqlClient.SqlCommand
        dbCommand.CommandType = Data.CommandType.Text
        dbCommand.CommandText = "SELECT TOP(1) BD_updateServer, BD_updateUserName, BD_updatePassword, BD_updateFileName, BD_changesFileName FROM CONFIGURACOES ORDER BY ID"
        dbCommand.Connection = dbConnection

        ' special for Optimal
        If (My.Settings.Versao = "OPT") Then dbCommand.CommandText = dbCommand.CommandText.Replace("FileName", "FileNameOptiview")

        ' execute command
        Try
            dbDataReader = dbCommand.ExecuteReader()
        Catch ex As System.Exception
            dbConnection.Close()
            dbConnection.Dispose()

            Call ShowMessage("erro ao recolher dados do servidor de base de dados!", ex, True, True, False)
            GetDatabaseParams = Nothing
            Exit Function
        End Try

        ' get values from database
        dbParameters = New Dictionary(Of String, String)
        While dbDataReader.Read
            dbParameters.Add("Server", dbDataReader.GetString(0))
            dbParameters.Add("Username", dbDataReader.GetString(1))
            dbParameters.Add("Password", dbDataReader.GetString(2))
            dbParameters.Add("UpdateFile", dbDataReader.GetString(3))
            dbParameters.Add("ChangesFile", dbDataReader.GetString(4))
        End While

        ' close reader
        dbDataReader.Close()

        ' release necessary resources
        dbConnection.Close()
        dbConnection.Dispose()

        ' return paramters
        GetDatabaseParams = dbParameters
    End Function

    ''' <summary>
    ''' connect to the ftp server
    ''' </summary>
    Public Sub UpdaterServerLogin(Optional ByVal useBackup As Boolean = False)
        Dim credential As NetworkCredential

        ' Define a new instance of the WebClient with the FTP login arguments
        ftpClient = New WebClient

        credential = New System.Net.NetworkCredential
        With credential
            ' authenticate on the server
            .UserName = If(useBackup = True, Me.updateUserNameBak, Me.updateUserName)
            .Password = If(useBackup = True, Me.updatePasswordBak, Me.updatePassword)
        End With

        ' copy credential object to webclient
        ftpClient.Credentials = credential
    End Sub

    ''' <summary>
    '''  release unused resources
    ''' </summary>
    Public Sub UpdaterServerLogout()
        ' unlink object
        If (Not ftpClient Is Nothing) Then ftpClient.Dispose()
        ftpClient = Nothing
    End Sub

    ''' <summary>
    ''' set title and version
    ''' </summary>
    Private Sub LoadTitleAndVersion()
        ' set title and window title
        ' set version
        Select Case My.Settings.Versao
            Case "INO"
                Me.LblTitle.Text = "INOVAGLASS UPDATER"
                Me.Text = "INOVAGLASS UPDATER"
            Case "IOP"
                Me.LblTitle.Text = "BRIROBEX OPTIMIZER PREMIUM UPDATER"
                Me.Text = "BRIROBEX OPTIMIZER PREMIUM UPDATER"
            Case "IOS"
                Me.LblTitle.Text = "BRIROBEX OPTIMIZER STANDARD UPDATER"
                Me.Text = "BRIROBEX OPTIMIZER STANDARD UPDATER"
            Case "IOB"
                Me.LblTitle.Text = "BRIROBEX OPTIMIZER BASIC UPDATER"
                Me.Text = "BRIROBEX OPTIMIZER BASIC UPDATER"
            Case "IND"
                Me.LblTitle.Text = "BRIROBEX INDUSTRY UPDATER"
                Me.Text = "BRIROBEX INDUSTRY UPDATER"
            Case "OPT"
                Me.LblTitle.Text = "OPTIVIEW UPDATER"
                Me.Text = "OPTIVIEW UPDATER"
        End Select

        If (File.Exists(Me.versionFile)) Then
            Me.lblBuild.Text = My.Computer.FileSystem.ReadAllText(Me.versionFile).Trim()                                ' show current version
            Application.DoEvents()                                                                                      ' call this function to refresh form and show text change
        Else
            Me.lblBuild.Text = "build: 20-10-2014-18.00"
        End If
    End Sub

    ''' <summary>
    ''' kill process
    ''' </summary>
    ''' <param name="processname">process name</param>
    Private Function Killprocess(ByVal processname As String)
        Return Funcoes_Partilhadas.Killprocess(processname)
    End Function

    ''' <summary>
    ''' get file checksum
    ''' </summary>
    ''' <param name="filename">filename</param>
    ''' <returns></returns>
    Private Function GetFileChecksum(ByVal filename As String) As String
        Dim hash As String

        ' usage: Call ShowMessage("C:\Pasta\data.fsz = " & GetFileChecksum("C:\Pasta\data.fsz") & ".")                           -> apresentação dos dados ao utilizador
        ' usage: If (GetFileChecksum(filename1) <> GetFileChecksum(filename2))                                                    -> comparação de checksums (boolean)

        Using fileStream As FileStream = File.OpenRead(filename)
            ' set the hashing algorithm.
            Dim sha As New SHA256Managed

            ' compute the SHA-256 hash.
            hash = BitConverter.ToString(sha.ComputeHash(fileStream)).Replace("-", String.Empty)
        End Using

        Return hash
    End Function

    ''' <summary>
    ''' show message
    ''' </summary>
    ''' <param name="message">message to show</param>
    ''' <param name="ex">exception</param>
    ''' <param name="isModal">is modal</param>
    ''' <param name="terminate">terminate updater</param>
    ''' <param name="loadAppAfterTerminate">load application after terminate</param>
    Private Sub ShowMessage(ByVal message As String, Optional ByVal ex As Exception = Nothing, Optional ByVal isModal As Boolean = False, Optional ByVal terminate As Boolean = False, Optional ByVal loadAppAfterTerminate As Boolean = True)
        ' stop timer
        If (terminate = True) Then TmrCancel.Enabled = False

        ' write to log
        Using w As StreamWriter = File.AppendText(Path.Combine(appDirectory, "PelvaLix.log"))
            w.WriteLine(vbCrLf & "-------------------- #: {0} {1} --------------------", DateTime.Now.ToShortDateString, DateTime.Now.ToLongTimeString())
            w.WriteLine("  message: {0}", message)

            If Not IsNothing(ex) Then
                w.WriteLine("  exception: {0}", ex.Message)
            End If

            w.WriteLine("----------------------------------------")
        End Using

        ' print message on screen
        TxtOperation.Text = message
        If (IsNothing(ex)) Then
            TxtOperation.BackColor = Nothing
        Else
            TxtOperation.BackColor = System.Drawing.Color.Red
        End If
        Application.DoEvents()

        ' delay to show progress.
        System.Threading.Thread.Sleep(100)

        ' show modal message box
        If (isModal = True) Then
            If (IsNothing(ex)) Then
                MsgBox(message, vbOKOnly Or vbInformation, "Actualização")
            Else
                MsgBox(message, vbOKOnly Or vbCritical, "Actualização")
            End If
        End If

        ' terminate updater after message is shown
        If (terminate = True) Then
            If (loadAppAfterTerminate = True) Then
                Call TerminateAndLoadApp()
            Else
                Call TerminateUpdater()
            End If
        End If
    End Sub

    ''' <summary>
    ''' terminate processes
    ''' </summary>
    Private Sub TerminateApp()
        Select Case My.Settings.Versao
            Case "INO"
                Call Me.Killprocess("Brirobex Glass")
            Case "IOP"
                Call Me.Killprocess("BrirobexOptimizer")
            Case "IOS"
                Call Me.Killprocess("BrirobexOptimizer")
            Case "IOB"
                Call Me.Killprocess("BrirobexOptimizer")
            Case "IND"
                Call Me.Killprocess("Brirobex Industry")
            Case "OPT"
                Call Me.Killprocess("Optiview")
        End Select
    End Sub

    ''' <summary>
    ''' terminate updater
    ''' </summary>
    Private Sub TerminateUpdater()
        ' release unused resources
        Call UpdaterServerLogout()

        ' reset cursor
        Me.Cursor = Cursors.Default

        ' terminate updater
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' start updated programm and terminate updater
    ''' </summary>
    Private Sub TerminateAndLoadApp()
        Call ShowMessage("a terminar.")

        ' verify if is necessary to reboot
        If (isRebootRequired = True) Then
            Call ShowMessage("É necesário reiniciar o computador!", , True, False, True)
        Else
            ' start updated app
            Try
                Select Case My.Settings.Versao
                    Case "INO"
                        Process.Start(Path.Combine(Me.appDirectory, "Brirobex Glass.exe"))
                    Case "IOP", "IOS", "IOB"
                        Process.Start(Path.Combine(appDirectory, "BrirobexOptimizer.exe"))
                    Case "IND"
                        Process.Start(Path.Combine(Me.appDirectory, "Brirobex Industry.exe"))
                    Case "OPT"
                        Process.Start(Path.Combine(Me.appDirectory, "Optiview.exe"))
                End Select
            Catch ex As System.Exception
                Call ShowMessage("erro ao executar aplicação!", ex, True, False, True)
            End Try
        End If

        ' release unused resources and terminate updater
        Call TerminateUpdater()
    End Sub

    ''' <summary>
    ''' check if .net framewrok v4.0 is installed 
    ''' </summary>
    ''' <returns>true or false</returns>
    Private Function HasDotNetFrameworkV4() As Boolean
        Dim allDotNet As New Collection

        ' Mono keeps no machine registry (OpenRemoteBaseKey is not implemented there): the updater runs on its .NET 4 profile.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Return True

        ' get framework only from HKEY_LOCAL_MACHINE registry hive:
        ' all installed .NET-related versions can be viewed under the following regitry path: 
        '               HKEY_LOCAL_MACHINE/SOFTWARE/Microsoft/NET Framework Setup/
        '
        '               all versions will start with v at the top level of the branch (ex: v1.1.4322) and subsequent subkeys represent the 
        '               version information of each instance (ex: v1.1.4322/1033) that is installed sidebyside under the same version

        Using hkey As RegistryKey = Microsoft.Win32.RegistryKey.OpenRemoteBaseKey(RegistryHive.LocalMachine, "").OpenSubKey("SOFTWARE\Microsoft\NET Framework Setup\NDP\")
            Dim subVnames As String() = hkey.GetSubKeyNames()

            For Each subV In subVnames
                ' get all rigytries with version name
                If subV.StartsWith("v") Then
                    Dim vKey As RegistryKey = hkey.OpenSubKey(subV)

                    'Get the version and Service Pack (if it exists)
                    Dim netVer As String = DirectCast(vKey.GetValue("Version", ""), String)                                                 ' Version: major version[.minor version[.build number[.revision number]]]
                    Dim netSP As String = vKey.GetValue("SP", "").ToString()                                                                ' Service Pack (if exists)
                    Dim netInstall As String = vKey.GetValue("Install", "").ToString()                                                      ' Install node in registry should have a value of 1 to indicate that the product is installed

                    ' if we do not have an install node or its value is diferent from 1 add just the version name
                    If (netInstall = "") Then
                        allDotNet.Add(subV)
                    Else
                        ' if we have a service pack, add just the version name
                        If (netSP <> "" AndAlso netInstall = "1") Then
                            allDotNet.Add(subV)
                        End If
                    End If

                    ' if we have a version and the version is "", entries have been located which represent sub installation (also minimum required .NET Framework versions): 
                    If (netVer = "") Then
                        For Each sVal In vKey.GetSubKeyNames()
                            Dim cKey As RegistryKey = vKey.OpenSubKey(sVal)

                            If DirectCast(cKey.GetValue("Version", ""), String) <> "" Then
                                netSP = cKey.GetValue("SP", "").ToString()
                            End If

                            netInstall = cKey.GetValue("Install", "").ToString()

                            ' if we do not have an install node or its value is diferent from 1 add just the version name
                            If (netInstall = "") Then
                                allDotNet.Add(subV)
                            Else
                                ' if we have a service pack, add just the version name
                                If (netSP <> "" AndAlso netInstall = "1") Then
                                    allDotNet.Add(sVal)
                                Else
                                    ' if we have the install original, add the version name
                                    If (netInstall = "1") Then
                                        allDotNet.Add(sVal)
                                    End If
                                End If
                            End If
                        Next
                    End If
                End If
            Next
        End Using

        ' check if we have the .NET Framework V4.0
        For Each versionInstalled As String In allDotNet
            If versionInstalled.StartsWith("v4") Or versionInstalled.StartsWith("V4") Then Return True
        Next

        Return False
    End Function

    ''' <summary>
    ''' validate expired
    ''' </summary>
    ''' <returns>dias de diferença para o prazo da licença (se valor negativo então ainda tem dias de utilização)</returns>
    Private Function Verifica_Validade_Licensa() As Long
        Dim licenceException As Exception = Nothing
        Dim daysPast As Long = Funcoes_Partilhadas.Verifica_Validade_Licensa(My.Settings.ConnectionString, licenceException)

        If licenceException IsNot Nothing Then
            Call ShowMessage("Erro ao verificar validade da licença!", licenceException, True, True, False)
            Return 1
        End If

        Return daysPast
    End Function
End Class
