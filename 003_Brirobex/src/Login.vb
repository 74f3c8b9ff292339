Imports System.Xml
Imports System.IO
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.Net
Imports System.Threading
Imports GarvaNix
Imports BrirobexComponents
Imports Brirobex.Model

''' <summary>
''' Drives application start-up and sign-in for the main window Principal. Login_Load fingerprints
''' the device and runs the update check through CheckUpdate, UpdatePelvaLix and
''' Actualiza_updater_Connection_String. It then calls RequireUpdate, which compares the installed,
''' latest and minimum build stamps and can stop start-up unless the Lic table holds an exemption
''' for this device. Button1_Click stores the connection string chosen in the data-source combo,
''' verifies the licence and the module hash, then checks the user against Funcionarios and the
''' session table On_Users2 through the Verifica_* helpers before filling Principal's labels and
''' showing it. The fields _deviceID, EPass, Sec, contador and the version strings carry state
''' between these steps, so Login_Load must run before Button1_Click, and CheckUpdate before
''' RequireUpdate.
''' </summary>
Public Class Login
    ''' <summary>
    ''' Device fingerprint set in Login_Load. Button1_Click uses it for the Lic lookups, then
    ''' replaces it with the licence's Dev value or a fresh fingerprint before copying it to
    ''' Principal.LblDeviceID.
    ''' </summary>
    Private _deviceID As String = Nothing

    ''' <summary>
    ''' Count of failed sign-ins in this form instance. Button1_Click ends the process when a
    ''' failure arrives while this is already 2, so the third wrong attempt closes the program.
    ''' </summary>
    Private contador As Integer = 0
    ''' <summary>
    ''' Typed password after SimpleCrypt. It is set just before Verifica_Login and reused by
    ''' Verifica_Sec_Code, and both compare it with Funcionarios.User_Pass.
    ''' </summary>
    Private EPass As String = String.Empty
    ''' <summary>
    ''' Security code from the ResLogin dialog, passed through SimpleCrypt before Verifica_Sec_Code
    ''' compares it with Funcionarios.Sec_Code. It is empty when the dialog is cancelled.
    ''' </summary>
    Private Sec As String = String.Empty

    ''' <summary>
    ''' These four initialisers query CONFIGURACOES through the shared scalar helper each time a
    ''' Login instance is created, before the body of New runs. CheckUpdate uses them when useBackup
    ''' is False.
    ''' </summary>
    Private updateServer As String = Executa_Query_Retorna_Scalar_String("SELECT BD_updateServer FROM CONFIGURACOES", "", "Erro ao verificar servidor de actualizações!", "")
    Private updateFileName As String = Executa_Query_Retorna_Scalar_String("SELECT BD_updateFileName FROM CONFIGURACOES", "", "Erro ao verificar ficheiro de actualização no servidor de actualizações!", "")
    Private updateUserName As String = Executa_Query_Retorna_Scalar_String("SELECT BD_updateUserName FROM CONFIGURACOES", "", "Erro ao verificar utilizador do servidor de actualizações!", "")
    ''' <summary>
    ''' The stored password column goes through SimpleCrypt before CheckUpdate hands it to
    ''' NetworkCredential.
    ''' </summary>
    Private updatePassword As String = SimpleCrypt(Executa_Query_Retorna_Scalar_String("SELECT BD_updatePassword FROM CONFIGURACOES", "", "Erro ao verificar password do servidor de actualizações!", ""))

    ''' <summary>
    ''' Alternative update location and credentials, used by CheckUpdate only when it is called with
    ''' useBackup = True. The server and manifest path come from user settings; the user name and
    ''' password are fixed here.
    ''' </summary>
    Private updateServerBak As String = My.Settings.UpdateServerBak
    Private updateFileNameBak As String = My.Settings.UpdateFileNameBak
    Private updateUserNameBak As String = "ftp-user"
    Private updatePasswordBak As String = "FTP_PASSWORD_PLACEHOLDER"

    ''' <summary>
    ''' One WebClient serves every CheckUpdate call. Its Credentials are replaced at the start of
    ''' each call, before any download.
    ''' </summary>
    Private MyWebClient As New System.Net.WebClient()
    ''' <summary>
    ''' Manifest text with CR and LF removed, and its '|'-separated fields. Field 0 is the server
    ''' build stamp.
    ''' </summary>
    Private txtInfo As String
    Private txtInfoArray() As String
    Private appFullName As String
    Private appDirectory As String
    Private appName As String

    ''' <summary>
    ''' Build stamps in the form 'build: dd.MM.yyyy-HH.mm'. CheckUpdate fills versionApp and
    ''' versionRecent, and fills versionMinRequired only on its v2 manifest path. All three stay
    ''' empty when CheckUpdate never runs or stops early; Login_Load then retries with the backup
    ''' server, and RequireUpdate returns True.
    ''' </summary>
    Private versionApp As String = String.Empty
    Private versionRecent As String = String.Empty
    Private versionMinRequired As String = String.Empty

    ''' <summary>
    ''' Reads the server reports folder from CONFIGURACOES.LOCREPORTS over its own connection. After
    ''' any error, including a DBNull that CType cannot turn into a String, it falls back to
    ''' StartupPath\Reports. When the table has no row, ExecuteScalar gives Nothing and Nothing is
    ''' returned. Button1_Click stores the result in My.Settings.Reports for data-source index 0.
    ''' </summary>
    Private Function GetLocReportsServer()
        Dim conn As SqlConnection = Nothing
        ' This default is kept when the query fails and is overwritten by the query result
        ' otherwise.
        Dim path As String = Application.StartupPath.ToString + "\Reports"
        Dim connstr As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlConnection(connstr)
            Dim cmd As New SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT LOCREPORTS FROM CONFIGURACOES"
            cmd.Connection = conn
            conn.Open()
            path = CType(cmd.ExecuteScalar(), String)
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar localização dos relatórios!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            path = Application.StartupPath.ToString + "\Reports"
        Finally
            conn.Close()
        End Try
        Return path
    End Function

    ''' <summary>
    ''' Same lookup as GetLocReportsServer but from LOCREPORTSEXPRESS, with the same fallback and
    ''' no-row behaviour. It serves both data-source indexes 1 and 2, so the local and VPN choices
    ''' share one reports folder.
    ''' </summary>
    Private Function GetLocReportsLocal()
        Dim conn As SqlConnection = Nothing
        Dim path As String = Application.StartupPath.ToString + "\Reports"
        Dim connstr As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlConnection(connstr)
            Dim cmd As New SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT LOCREPORTSEXPRESS FROM CONFIGURACOES"
            cmd.Connection = conn
            conn.Open()
            path = CType(cmd.ExecuteScalar(), String)

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar localização dos relatórios!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            path = Application.StartupPath.ToString + "\Reports"
        Finally

            conn.Close()
        End Try
        Return path
    End Function

    ''' <summary>
    ''' Sign-in handler with a fixed order of steps: store the chosen connection string, open the
    ''' model, check the licence with a per-device fallback, settle _deviceID, check module
    ''' integrity, validate the typed name and password, then authenticate and handle an existing
    ''' session. Every fatal check calls Application.Exit followed by End, which stops the process
    ''' at once. Input problems use Exit Sub and leave the form open.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim _cPass As String = String.Empty
        Dim _ConStr As String = String.Empty

        ' Index 0 uses the server connection template from settings.
        If ComboBox1.SelectedIndex = 0 Then
            _ConStr = My.Settings.Brirobex_Server.ToString

            ' Collapses single spaces around '=' so the key can be found literally. For example,
            ' 'CPassword = abc' becomes 'CPassword=abc'; two or more spaces on one side are not
            ' collapsed.
            _ConStr = _ConStr.Replace(" = ", "=").Replace(" =", "=").Replace("= ", "=").Trim

            ' A CPassword key holds a value that must pass through SimpleCrypt before it can be
            ' used as the real Password key.
            _cPass = GetValueFromConectionString(_ConStr, "CPassword")

            ' When the template has no CPassword value, it is stored exactly as normalised above.
            If _cPass <> String.Empty Then
                ' Example: '...;CPassword=abc' becomes '...;Password=' followed by
                ' SimpleCrypt('abc'). The match only works on the normalised text from above.
                _ConStr = _ConStr.Replace("CPassword=" & _cPass, "Password=" & SimpleCrypt(_cPass))
            End If

            ' Overrides BrirobexConnectionString, so every later query in this class, and the
            ' helpers that read the same setting, use the selected source.
            My.Settings.SetUserOverride("BrirobexConnectionString", _ConStr)
            My.Settings.Save()

        ElseIf ComboBox1.SelectedIndex = 1 Then
            ' Index 1 applies the same normalisation and password rewrite to the Express template.
            _ConStr = My.Settings.Brirobex_Express.ToString

            _ConStr = _ConStr.Replace(" = ", "=").Replace(" =", "=").Replace("= ", "=").Trim

            _cPass = GetValueFromConectionString(_ConStr, "CPassword")

            If _cPass <> String.Empty Then
                _ConStr = _ConStr.Replace("CPassword=" & _cPass, "Password=" & SimpleCrypt(_cPass))
            End If

            My.Settings.SetUserOverride("BrirobexConnectionString", _ConStr)
            My.Settings.Save()

        ElseIf ComboBox1.SelectedIndex = 2 Then
            ' Index 2 (VPN): each field is required. The first empty one gets focus, and the click
            ' ends without connecting.
            If txtvpnserver.Text.Length = 0 Then
                MessageBox.Show("Tem de introduzir o nome do servidor.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtvpnserver.Focus()
                Exit Sub
            End If
            If txtvpnuser.Text.Length = 0 Then
                MessageBox.Show("Tem de introduzir o nome do utilizador do motor de base de dados.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtvpnuser.Focus()
                Exit Sub
            End If
            If txtvpnpass.Text.Length = 0 Then
                MessageBox.Show("Tem de introduzir a password do utilizador do motor de base de dados.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtvpnpass.Focus()
                Exit Sub
            End If

            ' An empty database name is filled with 'Brirobex' and selected, but the click still
            ' ends, so the user must press the button again to confirm it.
            If txtBDados.Text.Length = 0 Then
                MessageBox.Show("Tem de introduzir o nome da base dados." & vbLf & vbCr & "Por defeito a base de dados tem o nome Brirobex.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtBDados.Focus()
                txtBDados.Text = "Brirobex"
                txtBDados.SelectAll()
                Exit Sub
            End If

            ' The typed values are saved so ComboBox1_SelectedIndexChanged can prefill them next
            ' time. The connection string is built directly from them with SQL authentication.
            My.Settings.vpn_server = txtvpnserver.Text
            My.Settings.vpn_user = txtvpnuser.Text
            My.Settings.vpn_pass = txtvpnpass.Text
            My.Settings.BDados = txtBDados.Text
            ' Example: server S, database Brirobex, user U and password P give 'Data
            ' Source=S;Initial Catalog=Brirobex;User Id=U;Password=P'.
            My.Settings.Brirobex_vpn = "Data Source=" & txtvpnserver.Text & ";Initial Catalog=" & txtBDados.Text & ";User Id=" & txtvpnuser.Text & ";Password=" & txtvpnpass.Text
            My.Settings.SetUserOverride("BrirobexConnectionString", My.Settings.Brirobex_vpn.ToString)
            My.Settings.Save()
        End If

        ' One ModelContext serves the licence fallback queries and the module check. Each exit
        ' path below closes it before leaving.
        Dim _model As New Model.ModelContext(My.Settings.BrirobexConnectionString)

        ' Nothing else can run without a working database, so start-up ends here.
        If Not _model.Open Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao aceder a base de dados!")
            MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Application.Exit()
            End
        End If

        ' Licence files are looked up in the folder of the running assembly.
        Dim _downloadDirectory As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Dim _connectionString As String = My.Settings.BrirobexConnectionString
        Dim _program As String = "BrirobexGlass"
        Dim _ex As Exception = Nothing
        Dim _isValid As Boolean = False
        Dim _licenseInfo As Dictionary(Of String, String) = Nothing

        ' readLicense supplies the file contents used for logging (the 'Lic' entry). verifyLicense
        ' decides validity, fills _licenseInfo and reports a failure through _ex.
        Dim licInfo As Dictionary(Of String, String) = LicenseFile.readLicense(_downloadDirectory, _ex)
        _isValid = GarvaNix.GarvaNix.verifyLicense(_downloadDirectory, _connectionString, _program, _licenseInfo, _ex)

        ' A licence error and an invalid licence take the same fallback. The Lic row for this
        ' device must decode to 'device:params', where device equals _deviceID and params contains
        ' license.validator.disabled=true; otherwise the process ends.
        If Not IsNothing(_ex) Then
            If IsNothing(licInfo) Then
                Escreve_Log(TextBox1.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - VERIFICAR LICENÇA ERRO (" & _ex.Message & ")!")
            Else
                Escreve_Log(TextBox1.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - VERIFICAR LICENÇA ERRO [" & licInfo("Lic") & "] (" & _ex.Message & ")!")
            End If

            MessageBox.Show("Erro ao verificar Licensa: " & _ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' At this point _deviceID is still the fingerprint taken in Login_Load.
            Dim _query As String = "SELECT TOP(1) Params FROM Lic WHERE Dev = @Dev"
            Dim _whereValues As New Dictionary(Of SqlClient.SqlParameter, Object)

            Dim _success As Boolean = False
            Dim _result As Object = Nothing

            _whereValues = New Dictionary(Of SqlClient.SqlParameter, Object)
            ' The parameter is declared Char(40), wide enough for the 39-character fingerprint
            ' format.
            _whereValues.Add(New SqlClient.SqlParameter("@Dev", SqlDbType.Char, 40), _deviceID)
            _result = _model.ExecuteScalar(_query, _whereValues, _success)

            ' A failed query ends start-up even though the licence problem has already been
            ' reported.
            If Not _success Then
                _model.LogException(_model.LastException)
                MessageBox.Show("Erro ao verificar parametros de Device!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                _model.Close()
                Application.Exit()
                End
            End If

            ' No row for this device means no exemption.
            If IsNothing(_result) Then
                _model.Close()
                Application.Exit()
                End
            End If

            ' A blank Params value is treated the same as a missing row.
            If _result.ToString.Trim.Length = 0 Then
                _model.Close()
                Application.Exit()
                End
            End If

            ' The stored Params value passes through SimpleCrypt before parsing.
            Dim _paramsA As String = SimpleCrypt(_result.ToString)
            ' IndexOf < 1 rejects both a missing colon (-1) and a leading colon (0). The Split
            ' below therefore always yields at least two parts with a non-empty first one.
            If _paramsA.IndexOf(":") < 1 Then
                _model.Close()
                Application.Exit()
                End
            End If

            ' Only the first two parts are used. With 'A:B:C', _lastApp is 'B', and anything after
            ' a second colon is ignored.
            Dim _params() As String = _paramsA.Split(":")
            Dim _lastDev As String = _params(0).Trim
            Dim _lastApp As String = _params(1).Trim

            ' The device named inside the decoded value must match the current fingerprint, so a
            ' row written for another device grants nothing here.
            If _lastDev <> _deviceID Then
                _model.Close()
                Application.Exit()
                End
            End If

            ' This is a substring test, so the flag may appear anywhere inside the second part.
            If (_lastApp.IndexOf("license.validator.disabled=true") < 0) Then
                _model.Close()
                Application.Exit()
                End
            End If

        Else
            ' No error was reported but the licence is invalid, so the same per-device fallback
            ' applies.
            If Not _isValid Then
                If IsNothing(licInfo) Then
                    Escreve_Log(TextBox1.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - VERIFICAR LICENÇA INVÁLIDA!")
                Else
                    Escreve_Log(TextBox1.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - VERIFICAR LICENÇA INVÁLIDA [" & licInfo("Lic") & "]!")
                End If

                MessageBox.Show("Licensa Inválida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

                Dim _query As String = "SELECT TOP(1) Params FROM Lic WHERE Dev = @Dev"
                Dim _whereValues As New Dictionary(Of SqlClient.SqlParameter, Object)

                Dim _success As Boolean = False
                Dim _result As Object = Nothing

                _whereValues = New Dictionary(Of SqlClient.SqlParameter, Object)
                _whereValues.Add(New SqlClient.SqlParameter("@Dev", SqlDbType.Char, 40), _deviceID)
                _result = _model.ExecuteScalar(_query, _whereValues, _success)

                ' The model is closed straight after the query, before the result is examined. The
                ' Close calls on the failure paths below repeat it.
                _model.Close()

                If Not _success Then
                    _model.LogException(_model.LastException)
                    MessageBox.Show("Erro ao verificar parametros de Device!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    _model.Close()
                    Application.Exit()
                    End
                End If

                If IsNothing(_result) Then
                    _model.Close()
                    Application.Exit()
                    End
                End If

                If _result.ToString.Trim.Length = 0 Then
                    _model.Close()
                    Application.Exit()
                    End
                End If

                Dim _paramsA As String = SimpleCrypt(_result.ToString)
                If _paramsA.IndexOf(":") < 1 Then
                    _model.Close()
                    Application.Exit()
                    End
                End If

                Dim _params() As String = _paramsA.Split(":")
                Dim _lastDev As String = _params(0).Trim
                Dim _lastApp As String = _params(1).Trim

                If _lastDev <> _deviceID Then
                    _model.Close()
                    Application.Exit()
                    End
                End If

                If (_lastApp.IndexOf("license.validator.disabled=true") < 0) Then
                    _model.Close()
                    Application.Exit()
                    End
                End If
            Else
                ' A valid licence is only logged, together with the Lic entry read from the
                ' licence file.
                Escreve_Log(TextBox1.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - VERIFICAR LICENÇA VÁLIDA [" & licInfo("Lic") & "]!")
            End If
        End If

        ' _deviceID is recomputed here. A 'Dev' value from the licence wins when it trims to 39
        ' characters, the length of eight four-character groups joined by seven hyphens (8 × 4 + 7
        ' = 39).
        _deviceID = Nothing
        If Not IsNothing(_licenseInfo) Then
            If (_licenseInfo.Count > 0) Then
                If (_licenseInfo.ContainsKey("Dev")) Then
                    If Not IsNothing(_licenseInfo("Dev")) Then
                        If _licenseInfo("Dev").Trim.Length = 39 Then
                            _deviceID = _licenseInfo("Dev").Trim
                        End If
                    End If
                End If
            End If
        End If


        ' Without a usable licence value, a new fingerprint is taken.
        If IsNothing(_deviceID) Then
            _deviceID = GarvaNix.DeviceFingerPrint.Value(_ex)
            ' A fingerprint failure sets the all-zero form, which does not stop sign-in here,
            ' unlike in Login_Load.
            If Not IsNothing(_ex) Then _deviceID = "0000-0000-0000-0000-0000-0000-0000-0000"
        End If

        ' Module integrity: the module list must load and be non-empty, and its final entry must
        ' have an EntityId and pass ValidateHash. Each failure ends the process with its own
        ' numbered message, #2 to #5.
        Dim _mdlModulos As New EntityContext(Of Model.ModulosTable)(_model, New Model.ModulosTable(_model, Nothing, Nothing))
        Dim _modulos As Dictionary(Of String, Model.ModulosTable) = _mdlModulos.List(Nothing, Nothing, Nothing)
        If IsNothing(_modulos) Then
            MessageBox.Show("Erro ao verificar integridade dos módulos #2", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _model.Close()
            Application.Exit()
            End
        End If
        If _modulos.Count = 0 Then
            MessageBox.Show("Erro ao verificar integridade dos módulos #3", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _model.Close()
            Application.Exit()
            End
        End If
        ' Values.Last takes the final value in the dictionary's enumeration order.
        Dim _mdl As Model.ModulosTable = _modulos.Values.Last
        If IsNothing(_mdl.EntityId) Then
            MessageBox.Show("Erro ao verificar integridade dos módulos #4", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _model.Close()
            Application.Exit()
            End
        End If
        If Not _mdl.ValidateHash Then
            MessageBox.Show("Erro ao verificar integridade dos módulos #5", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            _model.Close()
            Application.Exit()
            End
        End If

        ' For an empty user name, the prompt is chosen by My.Settings.idioma, with the Portuguese
        ' text for any other value. The model is closed and the form stays open.
        If TextBox1.Text = "" Then
            Select Case My.Settings.idioma
                Case Is = "it-IT" ' Italiano
                    MessageBox.Show("You must type a user name.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox1.Focus()
                    Exit Sub
                Case Is = "fr-FR" '  Francês
                    MessageBox.Show("Entrez un nom d’utilisateur.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox1.Focus()
                    Exit Sub
                Case Is = "en-EN" '  Inglês
                    MessageBox.Show("You must type a user name.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox1.Focus()
                    Exit Sub
                Case Is = "pt-PT" '  Português
                    MessageBox.Show("Tem de introduzir um nome de utilizador.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox1.Focus()
                    Exit Sub
                Case Is = "es-ES" '  Espanhol
                    MessageBox.Show("Debe introducir el nombre de usuario.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox1.Focus()
                    Exit Sub
                Case Else
                    MessageBox.Show("Tem de introduzir um nome de utilizador.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox1.Focus()
                    Exit Sub
            End Select
        End If

        ' An empty password gets the same handling, with focus returned to the password box.
        If TextBox2.Text = "" Then
            Select Case My.Settings.idioma
                Case Is = "it-IT" ' Italiano
                    MessageBox.Show("You must type a password.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox2.Focus()
                    Exit Sub
                Case Is = "fr-FR" '  Francês
                    MessageBox.Show("Entrez le mot de passe.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox2.Focus()
                    Exit Sub
                Case Is = "en-EN" '  Inglês
                    MessageBox.Show("You must type a password.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox2.Focus()
                    Exit Sub
                Case Is = "pt-PT" ' Português
                    MessageBox.Show("Tem de introduzir a password.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox2.Focus()
                    Exit Sub
                Case Is = "es-ES" '  Espanhol
                    MessageBox.Show("Usted debe introducir la contraseña.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox2.Focus()
                    Exit Sub
                Case Else
                    MessageBox.Show("Tem de introduzir a password.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    _model.Close()
                    TextBox2.Focus()
                    Exit Sub
            End Select
        End If

        ' The password is compared in its SimpleCrypt form, so Funcionarios.User_Pass must hold
        ' values produced the same way.
        EPass = SimpleCrypt(TextBox2.Text)

        ' Verifica_Login must return exactly 1. Zero matches and duplicate rows both count as a
        ' failed attempt and go to the counter branch at the end.
        If Verifica_Login() = 1 Then
            ' A value of 1 means the name already has a row in On_Users2. Any other count,
            ' including 2 or more, is treated as no open session, and a new row is inserted.
            If Verifica_Users() = 1 Then
                ' ATENÇÃO não pode estar em ON PT, e com nomes diferentes, pode causar erros no programa
                Dim Resp As Object = ""
                ' Resp receives the DialogResult and is compared with MsgBoxResult.Yes, which has
                ' the same numeric value.
                Select Case My.Settings.idioma
                    Case Is = "it-IT" ' Italiano
                        Resp = MessageBox.Show("Este utilizador já tem sessão iniciada." & vbCr & vbLf & "Esta situação pode ter sido originada por um erro do programa." & vbCr & vbLf & "Deseja reiniciar a base de dados? Não irá perder os seus dados ao efectuar esta operação.", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case Is = "fr-FR" '  Francês
                        Resp = MessageBox.Show("Cet utilisateur a déja une session iniciée." & vbCr & vbLf & "Cette situation peut avoir pour origine une erreur de programme." & vbCr & vbLf & "Voulez-vous reinicier la base de données? Vous ne perdrez aucune données en effectuant cette opération.", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case Is = "en-EN" '  Inglês
                        Resp = MessageBox.Show("This user has already an initiated session." & vbCr & vbLf & "This situation might have been originated by a program error." & vbCr & vbLf & "Do you want to restart the database? You will not lose your data doing this.", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case Is = "pt-PT" ' Português
                        Resp = MessageBox.Show("Este utilizador já tem sessão iniciada." & vbCr & vbLf & "Esta situação pode ter sido originada por um erro do programa." & vbCr & vbLf & "Deseja reiniciar a base de dados? Não irá perder os seus dados ao efectuar esta operação.", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case Is = "es-ES" '  Espanhol
                        Resp = MessageBox.Show("Este usuario ya está registrado." & vbCr & vbLf & "Esto puede haber sido causado por un error en el programa." & vbCr & vbLf & "Desea reiniciar la base de datos? Usted no va a perder sus datos para realizar esta operación.", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case Else
                        Resp = MessageBox.Show("Este utilizador já tem sessão iniciada." & vbCr & vbLf & "Esta situação pode ter sido originada por um erro do programa." & vbCr & vbLf & "Deseja reiniciar a base de dados? Não irá perder os seus dados ao efectuar esta operação.", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                End Select

                ' On Yes, the ResLogin dialog collects the security code. Every language case runs
                ' the same dialog code, and cancelling leaves Sec empty.
                If Resp = MsgBoxResult.Yes Then
                    Select Case My.Settings.idioma
                        Case Is = "it-IT" ' Italiano
                            Dim Sec_Code_Dialog As New ResLogin
                            If Sec_Code_Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Sec = Sec_Code_Dialog.TextBox1.Text.ToString
                            Else
                                Sec = String.Empty
                            End If
                            Sec_Code_Dialog.Dispose()
                        Case Is = "fr-FR" '  Francês
                            Dim Sec_Code_Dialog As New ResLogin
                            If Sec_Code_Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Sec = Sec_Code_Dialog.TextBox1.Text.ToString
                            Else
                                Sec = String.Empty
                            End If
                            Sec_Code_Dialog.Dispose()
                        Case Is = "en-EN" '  Inglês
                            Dim Sec_Code_Dialog As New ResLogin
                            If Sec_Code_Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Sec = Sec_Code_Dialog.TextBox1.Text.ToString
                            Else
                                Sec = String.Empty
                            End If
                            Sec_Code_Dialog.Dispose()
                        Case Is = "pt-PT" ' Português
                            Dim Sec_Code_Dialog As New ResLogin
                            If Sec_Code_Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Sec = Sec_Code_Dialog.TextBox1.Text.ToString
                            Else
                                Sec = String.Empty
                            End If
                            Sec_Code_Dialog.Dispose()
                        Case Is = "es-ES" '  Espanhol
                            Dim Sec_Code_Dialog As New ResLogin
                            If Sec_Code_Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Sec = Sec_Code_Dialog.TextBox1.Text.ToString
                            Else
                                Sec = String.Empty
                            End If
                            Sec_Code_Dialog.Dispose()
                        Case Else
                            Dim Sec_Code_Dialog As New ResLogin
                            If Sec_Code_Dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                Sec = Sec_Code_Dialog.TextBox1.Text.ToString
                            Else
                                Sec = String.Empty
                            End If
                            Sec_Code_Dialog.Dispose()
                    End Select

                    ' The code is compared in SimpleCrypt form together with the name and
                    ' encrypted password. Both values are read before any user-visible change is
                    ' made.
                    Sec = SimpleCrypt(Sec)
                    Dim Sec_Code As Integer = Verifica_Sec_Code()
                    ' User_Level is read by name only. A result of 0 (no row or an error) matches
                    ' no case below and leaves the level label unchanged.
                    Dim User_Level As Integer = Verifica_User_Level()

                    ' A correct code signs in without touching On_Users2, since a row for this
                    ' name already exists.
                    If Sec_Code = 1 Then

                        ' ProperCase turns 'joao silva' into 'Joao Silva'. This form is what
                        ' Principal shows and what is saved as the last user.
                        TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.ProperCase)
                        Principal.lblUser.Text = TextBox1.Text

                        ' This is the device id settled after the licence check, not necessarily
                        ' the one taken in Login_Load.
                        Principal.LblDeviceID.Text = _deviceID

                        ' Level numbers map to fixed labels per language. The status text always
                        ' names the selected data source.
                        Select Case User_Level
                            ' 1 - Acesso Total
                            ' 2 - Utilizador Normal
                            ' 3 - Apenas Consulta
                            ' 4 - Produção

                            Case 1
                                Select Case My.Settings.idioma
                                    Case Is = "it-IT" ' Italiano
                                        Principal.lbluserLevel.Text = "1 - Acesso Total"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "fr-FR" '  Francês
                                        Principal.lbluserLevel.Text = "1 - Accès Total"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "en-EN" '  Inglês
                                        Principal.lbluserLevel.Text = "1 - Total Access"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "pt-PT" ' Português
                                        Principal.lbluserLevel.Text = "1 - Acesso Total"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "es-ES" '  Espanhol
                                        Principal.lbluserLevel.Text = "1 - Acceso Total"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Else
                                        Principal.lbluserLevel.Text = "1 - Acesso Total"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                End Select

                            Case 2
                                Select Case My.Settings.idioma
                                    Case Is = "it-IT" ' Italiano
                                        Principal.lbluserLevel.Text = "2 - Utilizador Normal"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "fr-FR" '  Francês
                                        Principal.lbluserLevel.Text = "2 - Utilisateur Normal"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "en-EN" '  Inglês
                                        Principal.lbluserLevel.Text = "2 - Regular User"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "pt-PT" ' Português
                                        Principal.lbluserLevel.Text = "2 - Utilizador Normal"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "es-ES" '  Espanhol
                                        Principal.lbluserLevel.Text = "2 - Usuario Normal"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Else
                                        Principal.lbluserLevel.Text = "2 - Utilizador Normal"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                End Select
                            Case 3
                                Select Case My.Settings.idioma
                                    Case Is = "it-IT" ' Italiano
                                        Principal.lbluserLevel.Text = "3 - Apenas Consulta"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "fr-FR" '  Francês
                                        Principal.lbluserLevel.Text = "3 - Lecture Uniquement"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "en-EN" '  Inglês
                                        Principal.lbluserLevel.Text = "3 - Read Only"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "pt-PT" ' Português
                                        Principal.lbluserLevel.Text = "3 - Apenas Consulta"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "es-ES" '  Espanhol
                                        Principal.lbluserLevel.Text = "3 - Sólo Consulta"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Else
                                        Principal.lbluserLevel.Text = "3 - Apenas Consulta"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                End Select
                            Case 4
                                Select Case My.Settings.idioma
                                    Case Is = "it-IT" ' Italiano
                                        Principal.lbluserLevel.Text = "4 - Produção"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "fr-FR" '  Francês
                                        Principal.lbluserLevel.Text = "4 - Produção"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "en-EN" '  Inglês
                                        Principal.lbluserLevel.Text = "4 - Produção"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "pt-PT" ' Português
                                        Principal.lbluserLevel.Text = "4 - Produção"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Is = "es-ES" '  Espanhol
                                        Principal.lbluserLevel.Text = "4 - Producción"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                    Case Else
                                        Principal.lbluserLevel.Text = "4 - Produção"
                                        Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                                End Select
                        End Select

                        ' Saved so Login_Load can prefill the name next time.
                        My.Settings.Utilizador = TextBox1.Text
                        My.Settings.Save()

                        ' The reports folder follows the data source: index 0 reads LOCREPORTS,
                        ' and indexes 1 and 2 read LOCREPORTSEXPRESS.
                        If ComboBox1.SelectedIndex = 0 Then
                            My.Settings.Reports = GetLocReportsServer()
                            My.Settings.Save()
                        ElseIf ComboBox1.SelectedIndex = 1 Then
                            My.Settings.Reports = GetLocReportsLocal()
                            My.Settings.Save()
                        ElseIf ComboBox1.SelectedIndex = 2 Then
                            My.Settings.Reports = GetLocReportsLocal()
                            My.Settings.Save()
                        End If

                        ' The login form is hidden rather than closed, so its FormClosing log
                        ' entry is not written at this point.
                        Me.Hide()
                        Principal.Show()

                    Else

                        ' A wrong security code shows the message and then ends the process at
                        ' once.
                        Select Case My.Settings.idioma
                            Case Is = "it-IT" ' Italiano
                                MessageBox.Show("Código de segurança inválido." & vbCr & vbLf & "Por razões de segurança o programa irá encerrar." & vbCr & vbLf & "Por favor contacte o administrador de sistema.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case Is = "fr-FR" '  Francês
                                MessageBox.Show("Code de sécurité invalide." & vbCr & vbLf & "Pour des raisons de sécurité le programme va être fermé." & vbCr & vbLf & "Contactez l'administrateur du système.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case Is = "en-EN" '  Inglês
                                MessageBox.Show("Invalid security code." & vbCr & vbLf & "For security reasons the program will shut down." & vbCr & vbLf & "Please contact your system administrator.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case Is = "pt-PT" ' Português
                                MessageBox.Show("Código de segurança inválido." & vbCr & vbLf & "Por razões de segurança o programa irá encerrar." & vbCr & vbLf & "Por favor contacte o administrador de sistema.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case Is = "es-ES" '  Espanhol
                                MessageBox.Show("Código de seguridad incorrecto." & vbCr & vbLf & "Por razones de seguridad, el programa terminará." & vbCr & vbLf & "Por favor, póngase en contacto con el administrador del sistema.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case Else
                                MessageBox.Show("Código de segurança inválido." & vbCr & vbLf & "Por razões de segurança o programa irá encerrar." & vbCr & vbLf & "Por favor contacte o administrador de sistema.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Select

                        _model.Close()
                        End
                    End If

                Else
                    ' Declining the reset clears both fields so the user can try a different name.
                    ' The attempt counter is not increased.
                    Select Case My.Settings.idioma
                        Case Is = "it-IT" ' Italiano
                            MessageBox.Show("Optou por não reiniciar a base de dados." & vbCr & vbLf & "Terá de iniciar sessão com outro nome de login.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case Is = "fr-FR" '  Francês
                            MessageBox.Show("Vous avez décidez de ne pas reinicier la base de données." & vbCr & vbLf & "Vous devrez alors inicier cette session avec un autre nom d’accès", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case Is = "en-EN" '  Inglês
                            MessageBox.Show("You choose not restart the database." & vbCr & vbLf & "You must initiate session with a different user name.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case Is = "pt-PT" ' Português
                            MessageBox.Show("Optou por não reiniciar a base de dados." & vbCr & vbLf & "Terá de iniciar sessão com outro nome de login.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case Is = "es-ES" '  Espanhol
                            MessageBox.Show("Decidieron no reiniciar la base de datos." & vbCr & vbLf & "Usted tendrá que iniciar sesión con otro nombre de inicio de sesión.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Case Else
                            MessageBox.Show("Optou por não reiniciar a base de dados." & vbCr & vbLf & "Terá de iniciar sessão com outro nome de login.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Select
                    TextBox1.Clear()
                    TextBox2.Clear()
                    TextBox1.Focus()
                End If
                ' Reached after the declined-reset branch; the accepted branch either ends the
                ' process or has already shown Principal.
                _model.Close()
            Else
                ' No open session: the name is proper-cased first, so both the On_Users2 row and
                ' the level lookup use that form.
                TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.ProperCase)
                Insert_User()
                Principal.lblUser.Text = TextBox1.Text
                Principal.LblDeviceID.Text = _deviceID

                Dim User_Level As Integer = Verifica_User_Level()

                Select Case User_Level
                    ' 1 - Acesso Total
                    ' 2 - Utilizador Normal
                    ' 3 - Apenas Consulta
                    ' 4 - Produção

                    Case 1
                        Select Case My.Settings.idioma
                            Case Is = "it-IT" ' Italiano
                                Principal.lbluserLevel.Text = "1 - Acesso Total"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "fr-FR" '  Francês
                                Principal.lbluserLevel.Text = "1 - Accès Total"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "en-EN" '  Inglês
                                Principal.lbluserLevel.Text = "1 - Total Access"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "pt-PT" ' Português
                                Principal.lbluserLevel.Text = "1 - Acesso Total"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "es-ES" '  Espanhol
                                Principal.lbluserLevel.Text = "1 - Acceso Total"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Else
                                Principal.lbluserLevel.Text = "1 - Acesso Total"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                        End Select

                    Case 2
                        Select Case My.Settings.idioma
                            Case Is = "it-IT" ' Italiano
                                Principal.lbluserLevel.Text = "2 - Utilizador Normal"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "fr-FR" '  Francês
                                Principal.lbluserLevel.Text = "2 - Utilisateur Normal"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "en-EN" '  Inglês
                                Principal.lbluserLevel.Text = "2 - Regular User"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "pt-PT" ' Português
                                Principal.lbluserLevel.Text = "2 - Utilizador Normal"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "es-ES" '  Espanhol
                                Principal.lbluserLevel.Text = "2 - Usuario Normal"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Else
                                Principal.lbluserLevel.Text = "2 - Utilizador Normal"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                        End Select

                    Case 3
                        Select Case My.Settings.idioma
                            Case Is = "it-IT" ' Italiano
                                Principal.lbluserLevel.Text = "3 - Apenas Consulta"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "fr-FR" '  Francês
                                Principal.lbluserLevel.Text = "3 - Lecture Uniquement"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "en-EN" '  Inglês
                                Principal.lbluserLevel.Text = "3 - Read Only"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "pt-PT" ' Português
                                Principal.lbluserLevel.Text = "3 - Apenas Consulta"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "es-ES" '  Espanhol
                                Principal.lbluserLevel.Text = "3 - Sólo Consulta"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Else
                                Principal.lbluserLevel.Text = "3 - Apenas Consulta"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                        End Select

                    Case 4
                        Select Case My.Settings.idioma
                            Case Is = "it-IT" ' Italiano
                                Principal.lbluserLevel.Text = "4 - Produção"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "fr-FR" '  Francês
                                Principal.lbluserLevel.Text = "4 - Produção"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "en-EN" '  Inglês
                                Principal.lbluserLevel.Text = "4 - Produção"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "pt-PT" ' Português
                                Principal.lbluserLevel.Text = "4 - Produção"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Is = "es-ES" '  Espanhol
                                Principal.lbluserLevel.Text = "4 - Producción"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                            Case Else
                                Principal.lbluserLevel.Text = "4 - Produção"
                                Principal.stsBDados.Text = "Brirobex - " & ComboBox1.SelectedItem.ToString
                        End Select
                End Select

                My.Settings.Utilizador = TextBox1.Text
                My.Settings.Save()

                If ComboBox1.SelectedIndex = 0 Then
                    My.Settings.Reports = GetLocReportsServer()
                    My.Settings.Save()
                ElseIf ComboBox1.SelectedIndex = 1 Then
                    My.Settings.Reports = GetLocReportsLocal()
                    My.Settings.Save()
                ElseIf ComboBox1.SelectedIndex = 2 Then
                    My.Settings.Reports = GetLocReportsLocal()
                    My.Settings.Save()
                End If

                Me.Hide()
                Principal.Show()
                ' On this path, the model is closed only after Principal has been shown.
                _model.Close()
            End If
        Else

            ' contador equal to 2 means two earlier failures. Counting goes 0→1, then 1→2, and the
            ' third failure ends the process here.
            If contador = 2 Then
                Select Case My.Settings.idioma
                    Case Is = "it-IT" ' Italiano
                        MessageBox.Show("Informação de login incorrecta." & vbCr & vbLf & "Por razões de segurança o programa irá encerrar." & vbCr & vbLf & "Por favor contacte o administrador de sistema.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "fr-FR" '  Francês
                        MessageBox.Show("Information d'accès incorrect." & vbCr & vbLf & "Pour des raisons de sécurité le programme va être fermé." & vbCr & vbLf & "Contactez l'administrateur du système.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "en-EN" '  Inglês
                        MessageBox.Show("Invalid login information." & vbCr & vbLf & "For security reasons the program will shut down." & vbCr & vbLf & "Please contact your system administrator.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "pt-PT" ' Português
                        MessageBox.Show("Informação de login incorrecta." & vbCr & vbLf & "Por razões de segurança o programa irá encerrar." & vbCr & vbLf & "Por favor contacte o administrador de sistema.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "es-ES" '  Espanhol
                        MessageBox.Show("Información de inicio de sesión es incorrecta." & vbCr & vbLf & "Por razones de seguridad, el programa terminará." & vbCr & vbLf & "Por favor, póngase en contacto con el administrador del sistema.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Else
                        MessageBox.Show("Informação de login incorrecta." & vbCr & vbLf & "Por razões de segurança o programa irá encerrar." & vbCr & vbLf & "Por favor contacte o administrador de sistema.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Select
                _model.Close()
                End
            End If

            ' Only the password is cleared, and focus returns to it for another try.
            TextBox2.Text = ""
            TextBox2.Focus()
            Select Case My.Settings.idioma
                Case Is = "it-IT" ' Italiano
                    MessageBox.Show("Informação de login incorrecta.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Is = "fr-FR" '  Francês
                    MessageBox.Show("Information d’accès incorrect.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Is = "en-EN" '  Inglês
                    MessageBox.Show("Invalid login information.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Is = "pt-PT" ' Português
                    MessageBox.Show("Informação de login incorrecta.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Is = "es-ES" '  Espanhol
                    MessageBox.Show("Información de inicio de sesión es incorrecta.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Else
                    MessageBox.Show("Informação de login incorrecta.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select
            ' Counted only for wrong credentials, not for empty fields, declined resets or
            ' validation exits.
            contador = contador + 1
        End If
    End Sub

    ''' <summary>
    ''' Counts active Funcionarios rows with this Apelido and the encrypted password in EPass, so
    ''' EPass must be set first. The function has no declared type, so the Integer is returned as
    ''' Object. A database error shows a message and yields 0, the same as a wrong password.
    ''' </summary>
    Private Function Verifica_Login()
        Dim NroUsers As Integer
        Dim sConn As SqlConnection = Nothing
        Dim connstr As String = My.Settings.BrirobexConnectionString
        Try
            sConn = New SqlConnection(connstr)
            Dim sCommand As New SqlCommand
            With sCommand
                .CommandType = CommandType.Text
                .CommandText = "SELECT COUNT(*) AS NroUsers FROM Funcionarios " & _
                               "WHERE Activo = 1 AND Apelido = @Apelido " & _
                               "AND User_Pass = @User_Pass"
                .Parameters.AddWithValue("@Apelido", TextBox1.Text)
                .Parameters.AddWithValue("@User_Pass", EPass)
            End With
            sCommand.Connection = sConn
            sConn.Open()
            ' ExecuteScalar returns the COUNT(*) value, which is converted implicitly to Integer.
            NroUsers = sCommand.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro de Ligação à Base de Dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            sConn.Close()
        End Try
        Return NroUsers
    End Function

    ''' <summary>
    ''' Counts On_Users2 rows whose Utilizador matches the typed name with LIKE, so '%' or '_' in
    ''' the name act as wildcards. After an error it returns 0, which Button1_Click treats as no
    ''' open session.
    ''' </summary>
    Private Function Verifica_Users()
        Dim NroUsers As Integer
        Dim sConn As SqlConnection = Nothing
        Dim connstr As String = My.Settings.BrirobexConnectionString
        Try
            sConn = New SqlConnection(connstr)
            Dim sCommand As New SqlCommand
            With sCommand
                .CommandType = CommandType.Text
                .CommandText = "SELECT COUNT(*) AS NroUsers FROM On_Users2 " & _
                               "WHERE Utilizador LIKE @Utilizador"
                .Parameters.AddWithValue("@Utilizador", TextBox1.Text)
            End With
            sCommand.Connection = sConn
            sConn.Open()
            NroUsers = sCommand.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro de Ligação à Base de Dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            sConn.Close()
        End Try
        Return NroUsers
    End Function

    ''' <summary>
    ''' Counts Funcionarios rows matching the name, the encrypted password and the encrypted
    ''' security code; Button1_Click needs exactly 1. EPass and Sec must both be set before the
    ''' call, and there is no Activo filter here.
    ''' </summary>
    Private Function Verifica_Sec_Code() 'Sec_Code
        Dim NroUsers As Integer
        Dim sConn As SqlConnection = Nothing
        Dim connstr As String = My.Settings.BrirobexConnectionString
        Try
            sConn = New SqlConnection(connstr)
            Dim sCommand As New SqlCommand
            With sCommand
                .CommandType = CommandType.Text
                .CommandText = "SELECT COUNT(*) AS NroUsers FROM Funcionarios " & _
                               "WHERE Apelido = @Apelido " & _
                               "and User_Pass = @User_Pass " & _
                               "AND Sec_Code = @Sec_Code"
                .Parameters.AddWithValue("@Apelido", TextBox1.Text)
                .Parameters.AddWithValue("@User_Pass", EPass)
                .Parameters.AddWithValue("@Sec_Code", Sec)
            End With
            sCommand.Connection = sConn
            sConn.Open()
            NroUsers = sCommand.ExecuteScalar
        Catch ex As Exception
            MessageBox.Show("Erro de Ligação à Base de Dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            sConn.Close()
        End Try
        Return NroUsers
    End Function

    ''' <summary>
    ''' Reads User_Level for the typed name. No matching row gives Nothing, which becomes 0. With
    ''' several rows, the first value returned is used. A DBNull cannot convert to Integer, so it
    ''' lands in the Catch and also leaves 0 after the message.
    ''' </summary>
    Private Function Verifica_User_Level() 'User_Level
        Dim User_Level As Integer
        Dim sConn As SqlConnection = Nothing
        Dim connstr As String = My.Settings.BrirobexConnectionString
        Try
            sConn = New SqlConnection(connstr)
            Dim sCommand As New SqlCommand
            With sCommand
                .CommandType = CommandType.Text
                .CommandText = "SELECT User_Level FROM Funcionarios " & _
                               "WHERE Apelido = @Apelido"
                .Parameters.AddWithValue("@Apelido", TextBox1.Text)
            End With
            sCommand.Connection = sConn
            sConn.Open()
            User_Level = sCommand.ExecuteScalar()
        Catch ex As Exception
            MessageBox.Show("Erro de Ligação à Base de Dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            sConn.Close()
        End Try
        Return User_Level
    End Function

    ''' <summary>
    ''' Adds a session row for the typed name to ON_USERS2, the table Verifica_Users counts on later
    ''' sign-ins. Errors only show a message, and the caller ignores the returned 0.
    ''' </summary>
    Private Function Insert_User()
        Dim sConn As SqlConnection = Nothing
        Dim connstr As String = My.Settings.BrirobexConnectionString
        Try
            sConn = New SqlConnection(connstr)
            Dim sCommand As New SqlCommand
            With sCommand
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO ON_USERS2 (Utilizador) " & _
                               "VALUES (@Utilizador)"
                .Parameters.AddWithValue("@Utilizador", TextBox1.Text)
            End With
            sCommand.Connection = sConn
            sConn.Open()
            sCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Erro de Ligação à Base de Dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            sConn.Close()
        End Try
        Return 0
    End Function

    ''' <summary>
    ''' Cancel button: ends the process immediately.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Application.Exit()
        End
    End Sub

    ''' <summary>
    ''' Logs the close with whatever Principal's user label holds at that moment.
    ''' </summary>
    Private Sub Login_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
    End Sub

    ''' <summary>
    ''' Start-up checks run in this order: TLS setting, prefill, image folder cleanup, device
    ''' fingerprint, automatic update, backup retry, then RequireUpdate with a per-device exemption.
    ''' Any fatal result ends the process before the form is shown.
    ''' </summary>
    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restricts ServicePointManager connections, including the WebClient downloads in
        ' CheckUpdate, to TLS 1.1 and 1.2.
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls11 Or System.Net.SecurityProtocolType.Tls12

        TextBox1.Text = My.Settings.Utilizador.ToString
        ' Setting index 0 fires ComboBox1_SelectedIndexChanged, which hides the VPN toolbar and
        ' sets the height to 297.
        ComboBox1.SelectedIndex = 0

        ' The image folder is removed with all its contents on every start.
        If System.IO.Directory.Exists("C:\Brirobex\OFMimgs") Then
            System.IO.Directory.Delete("C:\Brirobex\OFMimgs", True)
        End If
        Dim _Ex As Exception = Nothing
        ' The all-zero string marks a failed fingerprint. Either an exception or that literal
        ' result stops start-up here.
        _deviceID = GarvaNix.DeviceFingerPrint.Value(_Ex)

        If Not IsNothing(_Ex) Then _deviceID = "0000-0000-0000-0000-0000-0000-0000-0000"
        If _deviceID = "0000-0000-0000-0000-0000-0000-0000-0000" Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Não é Possível Identificar Dispositivo!")
            Funcoes_Partilhadas.LogException(_Ex)
            Application.Exit()
            End
        End If


        ' When automatic updates are enabled in CONFIGURACOES, this logs the build and points the
        ' updater's config at the current database. It exits when CheckUpdate reports that the
        ' updater has been launched.
        If CBool(Executa_Query_Retorna_Scalar_Boolean("SELECT Actualiza_Automatico FROM CONFIGURACOES", "", "Erro ao verificar estado das actualizações automáticas!", False)) Then
            Escreve_Log_Version(Principal.lblBuild.Text)
            Actualiza_updater_Connection_String(My.Settings.BrirobexConnectionString)
            If CheckUpdate() Then
                Application.Exit()
                End
            End If
        End If

        ' When automatic updates are off, the three version fields are still empty here. This
        ' branch then always runs, and the backup server is consulted.
        If versionApp.Trim = "" Or versionRecent.Trim = "" Or versionMinRequired.Trim = "" Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações. Tentar novamente com Servidor de Reserva.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            If CheckUpdate(True) Then
                Application.Exit()
                End
            End If
        End If

        ' True means the version data was unusable or the installed build is below the minimum.
        ' Start-up then continues only with a Lic exemption for this device.
        If RequireUpdate() Then

            Dim _model As New Model.ModelContext(My.Settings.BrirobexConnectionString)

            If Not _model.Open Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - Erro ao aceder a base de dados!")
                MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Application.Exit()
                End
            End If

            ' The lookup uses the Login_Load fingerprint, because _deviceID was just set above.
            Dim _query As String = "SELECT TOP(1) Params FROM Lic WHERE Dev = @Dev"
            Dim _whereValues As New Dictionary(Of SqlClient.SqlParameter, Object)

            Dim _success As Boolean = False
            Dim _result As Object = Nothing

            _whereValues = New Dictionary(Of SqlClient.SqlParameter, Object)
            _whereValues.Add(New SqlClient.SqlParameter("@Dev", SqlDbType.Char, 40), _deviceID)
            _result = _model.ExecuteScalar(_query, _whereValues, _success)

            If Not _success Then
                _model.LogException(_model.LastException)
                MessageBox.Show("Erro ao verificar parametros de Device!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                _model.Close()
                Application.Exit()
                End
            End If

            If IsNothing(_result) Then
                _model.Close()
                Application.Exit()
                End
            End If

            If _result.ToString.Trim.Length = 0 Then
                _model.Close()
                Application.Exit()
                End
            End If

            Dim _paramsA As String = SimpleCrypt(_result.ToString)
            ' As in Button1_Click, a colon is required after at least one character, which
            ' guarantees two parts for the Split.
            If _paramsA.IndexOf(":") < 1 Then
                _model.Close()
                Application.Exit()
                End
            End If

            Dim _params() As String = _paramsA.Split(":")
            Dim _lastDev As String = _params(0).Trim
            Dim _lastApp As String = _params(1).Trim

            If _lastDev <> _deviceID Then
                _model.Close()
                Application.Exit()
                End
            End If

            ' The parsing is the same as the licence fallback in Button1_Click, but the flag
            ' required here is version.min.disabled=true.
            If (_lastApp.IndexOf("version.min.disabled=true") < 0) Then
                _model.Close()
                Application.Exit()
                End
            End If

        End If

    End Sub

    ''' <summary>
    ''' Enter in the user name moves focus forward as if Tab were pressed. Handled stops the TextBox
    ''' from processing the key itself.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Enter in the password field submits the form through Button1's click handler.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            Button1.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Applies the saved visual style. A value that CInt cannot convert falls back to the fixed
    ''' style 7.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            StyleManager1.ManagerStyle = CInt(My.Settings.Estilo)
        Catch ex As Exception
            StyleManager1.ManagerStyle = CType(7, DevComponents.DotNetBar.eStyle)
        End Try
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    ''' <summary>
    ''' Resizes the form per data source: 297 for server and local, and 316 with the VPN toolbar
    ''' shown. The VPN fields are refilled from settings every time index 2 is chosen.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex = 0 Then
            ToolStrip1.Visible = False
            Me.Height = 297
        ElseIf ComboBox1.SelectedIndex = 1 Then
            ToolStrip1.Visible = False
            Me.Height = 297
        ElseIf ComboBox1.SelectedIndex = 2 Then
            Me.Height = 316
            ' The VPN password box is masked before the stored password is loaded into it.
            txtvpnpass.TextBox.UseSystemPasswordChar = True
            txtvpnserver.Text = My.Settings.vpn_server
            txtvpnuser.Text = My.Settings.vpn_user
            txtvpnpass.Text = My.Settings.vpn_pass
            txtBDados.Text = My.Settings.BDados
            ToolStrip1.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Focus goes to the password because Login_Load has already filled in the last user name.
    ''' </summary>
    Private Sub Login_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Focus()
        TextBox2.Focus()
    End Sub

    ''' <summary>
    ''' Installs staged updater files: any 'PelvaLix.exe_' or 'Ionic.Zip.dll_' in the application
    ''' folder replaces its live counterpart. The updater process is stopped first, with one-second
    ''' pauses before and after so its files can be released.
    ''' </summary>
    Private Sub UpdatePelvaLix()
        Dim folder As String

        Dim updateExe As String
        Dim updateExeNew As String
        Dim updateZip As String
        Dim updateZipNew As String

        Thread.Sleep(1000)

        killprocess("PelvaLix.exe")

        Application.DoEvents()

        Thread.Sleep(1000)

        folder = Application.StartupPath

        updateExe = System.IO.Path.Combine(folder, "PelvaLix.exe")
        updateZip = System.IO.Path.Combine(folder, "Ionic.Zip.dll")

        updateExeNew = System.IO.Path.Combine(folder, "PelvaLix.exe_")
        updateZipNew = System.IO.Path.Combine(folder, "Ionic.Zip.dll_")

        ' Each swap deletes the target, then renames the staged file. File.Delete does nothing
        ' when the target is missing, so a first install also works.
        Try
            If System.IO.File.Exists(updateExeNew) Then
                System.IO.File.Delete(updateExe)
                System.IO.File.Move(updateExeNew, updateExe)
            End If
            If System.IO.File.Exists(updateZipNew) Then
                System.IO.File.Delete(updateZip)
                System.IO.File.Move(updateZipNew, updateZip)
            End If
        Catch ex As Exception
            ' A failure is retried once after three seconds. An error during the retry is not
            ' caught here and reaches CheckUpdate's handler.
            Thread.Sleep(3000)
            If System.IO.File.Exists(updateExeNew) Then
                System.IO.File.Delete(updateExe)
                System.IO.File.Move(updateExeNew, updateExe)
            End If
            If System.IO.File.Exists(updateZipNew) Then
                System.IO.File.Delete(updateZip)
                System.IO.File.Move(updateZipNew, updateZip)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Checks the update manifest on the main or backup server and may launch the updater. It
    ''' returns True only when the user accepted and PelvaLix.exe started, in which case the caller
    ''' exits. As a side effect it sets versionApp, versionRecent and, on the v2 path,
    ''' versionMinRequired for RequireUpdate.
    ''' </summary>
    Public Function CheckUpdate(Optional ByVal useBackup As Boolean = False) As Boolean
        appFullName = Application.StartupPath.ToString + "\Brirobex Glass.exe"
        appDirectory = Application.StartupPath.ToString + "\"
        appName = "Brirobex Glass"

        Try

            ' A host that does not answer the ping ends the check with False and leaves the
            ' version fields unchanged.
            If My.Computer.Network.Ping(If(useBackup, updateServerBak, updateServer)) = False Then
                Return False
            End If

            Dim myCredentials As New NetworkCredential()
            With myCredentials
                .UserName = If(useBackup, updateUserNameBak, updateUserName)
                .Password = If(useBackup, updatePasswordBak, updatePassword)
            End With
            MyWebClient.Credentials = myCredentials

            ' After CR and LF are stripped, the manifest is one line of '|'-separated fields.
            ' Field 0 is the server build stamp.
            txtInfo = MyWebClient.DownloadString(If(useBackup, updateFileNameBak.ToString, updateFileName.ToString))
            txtInfo = txtInfo.Replace(vbCr, "").Replace(vbLf, "")
            txtInfoArray = txtInfo.Split("|")

            ' A manifest that starts with this fixed build string or contains no '|' is replaced
            ' by the copy under /UPDATES/v2/. For example, a path ending '/UPDATES/list.txt'
            ' becomes '/UPDATES/v2/list.txt'.
            If txtInfo.StartsWith("build: 12.09.2016-15.00") Or txtInfoArray.Length = 1 Then
                Dim updateFileNameN = If(useBackup, updateFileNameBak, updateFileName).Replace("/UPDATES/", "/UPDATES/v2/")
                txtInfo = MyWebClient.DownloadString(updateFileNameN)
                txtInfo = txtInfo.Replace(vbCr, "").Replace(vbLf, "")
                txtInfoArray = txtInfo.Split("|")

                ' The minimum build is read from _global/version.min.txt in the same folder as the
                ' v2 manifest. Outside this branch, versionMinRequired is never set.
                Dim urlBase As String = updateFileNameN.Substring(0, updateFileNameN.LastIndexOf("/"))
                Dim versionMinR As String = urlBase & "/_global/version.min.txt"

                versionMinRequired = MyWebClient.DownloadString(versionMinR)
                versionMinRequired = versionMinRequired.Replace(vbCr, "").Replace(vbLf, "")
            End If

            ' The installed build comes from versao.log in the application folder. One fixed stamp
            ' is used when the file is absent and another when it cannot be read.
            Dim fileversion As String = System.IO.Path.Combine(appDirectory, "versao.log")
            Dim versionInstalled As String = "build: 20.10.2014-18.00"
            If System.IO.File.Exists(fileversion) Then
                Try
                    versionInstalled = My.Computer.FileSystem.ReadAllText(fileversion).Trim
                Catch ex As Exception
                    versionInstalled = "build: 01.01.2020-00.00"
                End Try
                Application.DoEvents()
            End If

            Dim versionServer As String = txtInfoArray(0).ToString
            versionApp = versionInstalled
            versionRecent = versionServer

            ' Staged updater files are installed before the comparison, so the newest PelvaLix.exe
            ' is in place when it may be started below.
            UpdatePelvaLix()

            Dim doUpdate As Boolean = False
            ' StrComp is non-zero whenever the strings differ, so an older server stamp also
            ' triggers the prompt. Equal stamps skip to End Function, where the function returns
            ' its default False.
            If StrComp(versionInstalled, versionServer) Then
                doUpdate = True
            End If

            If doUpdate Then
                Dim result As DialogResult
                result = MessageBox.Show("Existe uma nova actualização do programa." & vbCr & vbLf & vbCrLf & "Deseja efectuar a actualização agora ?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If (result = System.Windows.Forms.DialogResult.Yes) Then

                    Application.DoEvents()

                    Try
                        ' Starts the updater, then stops this application's process by name so the
                        ' updater can replace its files.
                        Call System.Diagnostics.Process.Start(Application.StartupPath + "\PelvaLix.exe")
                    Catch
                        MessageBox.Show("Erro ao procurar actualizações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End Try

                    killprocess("Brirobex Glass.exe")
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            ' Any ping, download or file error is logged and reported, and start-up continues as
            ' if no update were available.
            LogException(ex)
            MessageBox.Show("Erro ao verificar existencia de actualizações", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rewrites PelvaLix.exe.config so that every text value under
    ''' userSettings/PelvaLix.My.MySettings/setting that begins with 'Data Source' becomes the given
    ''' connection string. This keeps the updater on the same database as this application. The file
    ''' is expected beside the executable, and the returned 0 is ignored.
    ''' </summary>
    Private Function Actualiza_updater_Connection_String(ByVal Conn As String)

        Dim doc As New XmlDocument()

        Dim reader As New StreamReader(Application.StartupPath + "\PelvaLix.exe.config")
        doc.Load(reader)

        ' Walks configuration → userSettings → PelvaLix.My.MySettings → setting → value element →
        ' text node. Only text starting with 'Data Source' is replaced, so other settings keep
        ' their values.
        For Each node As XmlElement In doc.DocumentElement
            If node.Name = "userSettings" Then
                For Each node1 As XmlElement In node
                    If node1.Name = "PelvaLix.My.MySettings" Then
                        For Each node2 As XmlElement In node1
                            If node2.Name = "setting" Then
                                For Each node3 As XmlElement In node2
                                    For Each node4 As XmlNode In node3.ChildNodes
                                        If node4.Value.ToString.StartsWith("Data Source") Then
                                            node4.Value = Conn
                                        End If
                                    Next
                                Next
                            End If
                        Next
                    End If
                Next
            End If

        Next
        ' The reader is released before the StreamWriter opens the same path, which the open read
        ' handle would otherwise still hold.
        reader.Dispose()
        reader.Close()

        Dim writer As New StreamWriter(Application.StartupPath + "\PelvaLix.exe.config")
        doc.Save(writer)

        writer.Dispose()
        writer.Close()

        Return 0
    End Function

    ''' <summary>
    ''' Decides whether an update is mandatory from the three build stamps. Any missing or malformed
    ''' stamp returns True after a numbered 'inconsistent data' message. Otherwise it returns True
    ''' only when the installed build is older than the minimum and Verifica_Validade_Licensa yields
    ''' a negative number.
    ''' </summary>
    Private Function RequireUpdate() As Boolean

        If versionApp.Trim = "" Or versionRecent.Trim = "" Or versionMinRequired.Trim = "" Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        ' Each stamp needs a '-' after its first character to separate the date from the time.
        If Not versionApp.IndexOf("-") > 0 Or Not versionRecent.IndexOf("-") > 0 Or Not versionMinRequired.IndexOf("-") > 0 Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #1)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        ' Example: 'build: 20.10.2014-18.00' becomes '20.10.2014-18.00'. That splits into
        ' '20.10.2014' and '18.00', and then into day 20, month 10, year 2014, hour 18 and minute
        ' 00.
        Dim versionAppP As String = versionApp.Replace("build: ", "")
        Dim versionRecentP As String = versionRecent.Replace("build: ", "")
        Dim versionMinRequiredP As String = versionMinRequired.Replace("build: ", "")

        Dim parts0() As String = versionAppP.Split("-")
        Dim parts1() As String = versionRecentP.Split("-")
        Dim parts2() As String = versionMinRequiredP.Split("-")

        ' Exactly one '-' per stamp, giving one date part and one time part.
        If parts0.Count <> 2 Or parts1.Count <> 2 Or parts2.Count <> 2 Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #2)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        Dim part0_0 As String = parts0(0)
        Dim part0_1 As String = parts0(1)
        Dim part1_0 As String = parts1(0)
        Dim part1_1 As String = parts1(1)
        Dim part2_0 As String = parts2(0)
        Dim part2_1 As String = parts2(1)

        Dim partDate0() As String = part0_0.Split(".")
        Dim partTime0() As String = part0_1.Split(".")
        Dim partDate1() As String = part1_0.Split(".")
        Dim partTime1() As String = part1_1.Split(".")
        Dim partDate2() As String = part2_0.Split(".")
        Dim partTime2() As String = part2_1.Split(".")

        ' The date needs three '.'-separated parts and the time two.
        If partDate0.Count <> 3 Or partTime0.Count <> 2 Or partDate1.Count <> 3 Or partTime1.Count <> 2 Or partDate2.Count <> 3 Or partTime2.Count <> 2 Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #3)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        ' Fixed widths: two digits each for day and month, four for the year, and two each for
        ' hour and minute.
        If partDate0(0).Length <> 2 Or partDate0(1).Length <> 2 Or partDate0(2).Length <> 4 _
        Or partTime0(0).Length <> 2 Or partTime0(1).Length <> 2 _
        Or partDate1(0).Length <> 2 Or partDate1(1).Length <> 2 Or partDate1(2).Length <> 4 _
        Or partTime1(0).Length <> 2 Or partTime1(1).Length <> 2 _
        Or partDate2(0).Length <> 2 Or partDate2(1).Length <> 2 Or partDate2(2).Length <> 4 _
        Or partTime2(0).Length <> 2 Or partTime2(1).Length <> 2 _
        Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #4)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        If Not IsNumeric(partDate0(0)) _
        Or Not IsNumeric(partDate0(1)) _
        Or Not IsNumeric(partDate0(2)) _
        Or Not IsNumeric(partTime0(0)) _
        Or Not IsNumeric(partTime0(1)) _
        Or Not IsNumeric(partDate1(0)) _
        Or Not IsNumeric(partDate1(1)) _
        Or Not IsNumeric(partDate1(2)) _
        Or Not IsNumeric(partTime1(0)) _
        Or Not IsNumeric(partTime1(1)) _
        Or Not IsNumeric(partDate2(0)) _
        Or Not IsNumeric(partDate2(1)) _
        Or Not IsNumeric(partDate2(2)) _
        Or Not IsNumeric(partTime2(0)) _
        Or Not IsNumeric(partTime2(1)) _
        Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #5)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        ' Each stamp is held as separate integers. The day comes from date index 0, the month from
        ' index 1 and the year from index 2.
        Dim app0day As Integer = 0, app0mon As Integer = 0, app0year As Integer = 0, app0hour As Integer = 0, app0min As Integer = 0
        Dim rec0day As Integer = 0, rec0mon As Integer = 0, rec0year As Integer = 0, rec0hour As Integer = 0, rec0min As Integer = 0
        Dim min0day As Integer = 0, min0mon As Integer = 0, min0year As Integer = 0, min0hour As Integer = 0, min0min As Integer = 0

        Try
            app0year = Convert.ToInt32(partDate0(2))
            app0mon = Convert.ToInt32(partDate0(1))
            app0day = Convert.ToInt32(partDate0(0))
            app0hour = Convert.ToInt32(partTime0(0))
            app0min = Convert.ToInt32(partTime0(1))
            rec0year = Convert.ToInt32(partDate1(2))
            rec0mon = Convert.ToInt32(partDate1(1))
            rec0day = Convert.ToInt32(partDate1(0))
            rec0hour = Convert.ToInt32(partTime1(0))
            rec0min = Convert.ToInt32(partTime1(1))
            min0year = Convert.ToInt32(partDate2(2))
            min0mon = Convert.ToInt32(partDate2(1))
            min0day = Convert.ToInt32(partDate2(0))
            min0hour = Convert.ToInt32(partTime2(0))
            min0min = Convert.ToInt32(partTime2(1))
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #6)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End Try

        ' Allowed ranges are years 2000–2100, months 1–12, days 1–31, hours 0–23 and minutes 0–59.
        ' Whether a day exists in its month, such as 31.02, is left to the DateTime constructors
        ' below.
        If app0year < 2000 Or app0year > 2100 Or rec0year < 2000 Or rec0year > 2100 Or min0year < 2000 Or min0year > 2100 Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #7)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        If app0mon < 1 Or app0mon > 12 Or rec0mon < 1 Or rec0mon > 12 Or min0mon < 1 Or min0mon > 12 Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #8)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        If app0day < 1 Or app0day > 31 Or rec0day < 1 Or rec0day > 31 Or min0day < 1 Or min0day > 31 Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #9)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        If app0hour < 0 Or app0hour > 23 Or rec0hour < 0 Or rec0hour > 23 Or min0hour < 0 Or min0hour > 23 Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #10)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        If app0min < 0 Or app0min > 59 Or rec0min < 0 Or rec0min > 59 Or min0min < 0 Or min0min > 59 Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #11)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        Dim app0dt As DateTime = DateTime.MinValue
        Dim rec0dt As DateTime = DateTime.MinValue
        Dim min0dt As DateTime = DateTime.MinValue

        Try
            ' These constructors reject impossible dates such as 31 February. The comparison
            ' further down works on the numeric stamps instead.
            app0dt = New DateTime(app0year, app0mon, app0day, app0hour, app0min, 0)
            rec0dt = New DateTime(rec0year, rec0mon, rec0day, rec0hour, rec0min, 0)
            min0dt = New DateTime(min0year, min0mon, min0day, min0hour, min0min, 0)
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #12)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End Try

        ' Builds yyyyMMddHHmm, so numeric order equals chronological order. For example,
        ' 20.10.2014-18.00 gives 201410201800.
        Dim app0date As String = app0year.ToString & app0mon.ToString.PadLeft(2, "0") & app0day.ToString.PadLeft(2, "0") & app0hour.ToString.PadLeft(2, "0") & app0min.ToString.PadLeft(2, "0")
        Dim rec0date As String = rec0year.ToString & rec0mon.ToString.PadLeft(2, "0") & rec0day.ToString.PadLeft(2, "0") & rec0hour.ToString.PadLeft(2, "0") & rec0min.ToString.PadLeft(2, "0")
        Dim min0date As String = min0year.ToString & min0mon.ToString.PadLeft(2, "0") & min0day.ToString.PadLeft(2, "0") & min0hour.ToString.PadLeft(2, "0") & min0min.ToString.PadLeft(2, "0")

        Dim app0dtn As Int64 = 0
        Dim rec0dtn As Int64 = 0
        Dim min0dtn As Int64 = 0

        Try
            ' A twelve-digit value exceeds Int32, hence Int64.
            app0dtn = Convert.ToInt64(app0date)
            rec0dtn = Convert.ToInt64(rec0date)
            min0dtn = Convert.ToInt64(min0date)
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #13)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End Try

        ' The installed build or the minimum being newer than the latest published build is
        ' treated as inconsistent data.
        If app0dtn > rec0dtn Or min0dtn > rec0dtn Then
            MessageBox.Show("Erro ao verificar obrigatoriedade de actualizações (dados inconsistentes #14)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        End If

        ' Example: installed 201410201800 against minimum 201501010000 leads here. The warning is
        ' shown, and the function returns True only when the numeric value of
        ' Verifica_Validade_Licensa is negative; otherwise it falls through to False.
        If app0dtn < min0dtn Then
            MessageBox.Show("A versão da Aplicação é inferior à versão mínima obrigatória. A Actualização é obrigatória!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If Val(Verifica_Validade_Licensa()) < 0 Then Return True
        End If

        ' An installed build at or above the minimum does not force an update.
        Return False
    End Function

End Class
