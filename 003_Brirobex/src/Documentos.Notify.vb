' Adds the notification, settlement, grouping and DXF actions to the Documentos form. Mail
' settings are read one value per call by the Get_Notify_* functions. Each of them first asks
' Get_User_Has_Email_Account whether the logged-in user (the trimmed text of Principal.lblUser)
' has a mail account of their own in FUNCIONARIOS, and otherwise falls back to the CONFIGURACOES
' table. Every lookup opens and closes its own SqlConnection, so reading one setting costs two
' connections and two queries. The click handlers start with the same licence check, then validate
' the current document before saving it or handing control to a child form opened through
' Principal.AddChildFormArgs.
Imports System.Drawing.Printing
Imports FensaRia.Windows.Forms
Imports System.Text.RegularExpressions

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns whether the logged-in user's FUNCIONARIOS row has HasEmailAccount set, and ISNULL
    ''' maps a null flag to 0. If no row matches the trimmed user name, ExecuteScalar gives Nothing,
    ''' which converts to False. A query failure shows a warning and also returns False. Either way
    ''' the Get_Notify_* callers then read from CONFIGURACOES.
    ''' </summary>
    Private Function Get_User_Has_Email_Account() As Boolean
        Dim sqlConnection As SqlClient.SqlConnection = Nothing
        Dim user_has_email_account As Boolean = False
        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            sqlConnection = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT ISNULL(HasEmailAccount, 0) FROM FUNCIONARIOS WHERE Apelido = @Apelido"
            cmd.Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
            cmd.Connection = sqlConnection
            sqlConnection.Open()
            user_has_email_account = cmd.ExecuteScalar
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar existencia de conta de email de funcionario!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            sqlConnection.Close()
        End Try
        Return user_has_email_account
    End Function

    ''' <summary>
    ''' Returns the SMTP host as an Object, because no return type is declared. The per-user check
    ''' runs first on its own connection and picks either the user's FUNCIONARIOS row or
    ''' CONFIGURACOES, and the other Get_Notify_* functions repeat this pattern.
    ''' </summary>
    Private Function Get_Notify_SMTP()
        Dim sqlConnection As SqlClient.SqlConnection = Nothing
        Dim SMTP As String = String.Empty
        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            sqlConnection = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT SMTP FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    ' This query has no WHERE clause, so the value comes from the first
                    ' CONFIGURACOES row the server returns.
                    .CommandText = "SELECT SMTP FROM CONFIGURACOES"
                End If
                .Connection = sqlConnection
            End With

            sqlConnection.Open()
            ' A null SMTP column comes back as DBNull. Its conversion to String throws and lands
            ' in the catch, so the result stays empty and the warning is shown.
            SMTP = cmd.ExecuteScalar
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar servidor email de envio de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            sqlConnection.Close()
        End Try
        Return SMTP
    End Function

    ''' <summary>
    ''' Settles an issued, zero-value invoice by setting Liquidado and saving, but only after every
    ''' check passes. Each failed check shows its own message and exits without writing anything.
    ''' </summary>
    Private Sub TsmiLiquidarDoc_Click(sender As Object, e As EventArgs) Handles TsmiLiquidarDoc.Click
        ' Val turns the licence result into a number, giving 0 for text without leading digits,
        ' and any value of zero or more stops the action. The same guard opens each handler below.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim docAutoCodeStr As String = GetCodigoAutoDocumento(Me.CodigoTextBox2.Text)
        ' IsNumeric alone is not enough, because a 30-digit string passes it but overflows Int64.
        ' That is why the CLng conversion is also wrapped in its own Try.
        If Not IsNumeric(docAutoCodeStr) Then
            BrirobexComponents.MessageBox.Show("Erro ao obter o ID do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim docAutoCode As Int64 = 0
        Try
            docAutoCode = CLng(docAutoCodeStr)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao obter o ID do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        Dim documento As New Model.DocumentoCbTable(_modelContext, docAutoCode, Nothing)
        If Not documento.Refresh Then
            BrirobexComponents.MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Only Tipo_Doc 1 and 14 are accepted, and any other type gets the not-an-invoice message.
        If Not documento.Tipo_Doc = 1 AndAlso _
           Not documento.Tipo_Doc = 14 Then
            BrirobexComponents.MessageBox.Show("O documento não é uma fatura!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If Not documento.Emitir = True Then
            BrirobexComponents.MessageBox.Show("O documento não está emitido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If documento.Liquidado = True Then
            BrirobexComponents.MessageBox.Show("O documento já se encontra liquidado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' An InvoiceStatus of "A" is handled as a cancelled document, as the message shows.
        If documento.InvoiceStatus = "A" Then
            BrirobexComponents.MessageBox.Show("O documento está anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' All four amounts must be exactly zero. For example, a document with VPendente 0 but
        ' GrandTotal 12.50 is refused, so only documents with nothing left to pay can be settled
        ' here.
        If documento.Total_Sem_Retencao <> 0 OrElse _
           documento.GrandTotal <> 0 OrElse _
           documento.ValorTotal <> 0 OrElse _
           documento.VPendente <> 0 Then
            BrirobexComponents.MessageBox.Show("O documento não tem valor zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        documento.Liquidado = True
        ' Save is given the field name "Liquidado". If it returns False, the in-memory flag is
        ' already True but the error message is shown and no success message follows.
        If documento.Save("Liquidado") = False Then
            BrirobexComponents.MessageBox.Show("Erro ao liquidar documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        BrirobexComponents.MessageBox.Show("Documento " & documento.Codigo & " liquidado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Returns the SMTP port, defaulting to 25. Any failure is swallowed without a message and
    ''' leaves 25, including a null SmtpPort that cannot convert to Integer.
    ''' </summary>
    Private Function Get_Notify_PORT() As Integer
        Dim sqlConnection As SqlClient.SqlConnection = Nothing
        Dim Port As Integer = 25
        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            sqlConnection = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT SmtpPort FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT SmtpPort FROM CONFIGURACOES"
                End If
                .Connection = sqlConnection
            End With

            sqlConnection.Open()
            Port = cmd.ExecuteScalar
        Catch ex As Exception
        Finally
            sqlConnection.Close()
        End Try
        Return Port
    End Function

    ''' <summary>
    ''' On an error a warning is shown and False is returned, so a failed lookup means no SSL.
    ''' </summary>
    Private Function Get_Notify_SSL() As Boolean
        Dim sqlConnection As SqlClient.SqlConnection = Nothing
        Dim UseSSL As Boolean = False
        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            sqlConnection = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT SmtpSsl FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT SmtpSsl FROM CONFIGURACOES"
                End If
                .Connection = sqlConnection
            End With

            sqlConnection.Open()
            ' A null SmtpSsl cannot convert to Boolean, so it takes the error path and the result
            ' stays False.
            UseSSL = cmd.ExecuteScalar
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar SSL do servidor email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            sqlConnection.Close()
        End Try
        Return UseSSL
    End Function

    ''' <summary>
    ''' Returns the sender address. The source column differs between the two tables: a user with an
    ''' account gets their own Email column, and everyone else gets FROMEMAIL from CONFIGURACOES.
    ''' </summary>
    Private Function Get_Notify_FROMEMAIL()
        Dim sqlConnection As SqlClient.SqlConnection = Nothing
        Dim FromEmail As String = String.Empty
        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            sqlConnection = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT Email FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT FROMEMAIL FROM CONFIGURACOES"
                End If
                .Connection = sqlConnection
            End With

            sqlConnection.Open()
            FromEmail = cmd.ExecuteScalar
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar email de envio de email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            sqlConnection.Close()
        End Try
        Return FromEmail
    End Function

    ''' <summary>
    ''' Returns the Bcc address. Unlike most of the other settings, a failure here shows no message
    ''' and simply returns an empty string.
    ''' </summary>
    Private Function Get_Notify_BccEMAIL()
        Dim sqlConnection As SqlClient.SqlConnection = Nothing
        Dim BccEmail As String = String.Empty
        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            sqlConnection = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT BccEmail FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT BccEmail FROM CONFIGURACOES"
                End If
                .Connection = sqlConnection
            End With

            sqlConnection.Open()
            BccEmail = cmd.ExecuteScalar
        Catch ex As Exception
            BccEmail = ""
        Finally
            sqlConnection.Close()
        End Try
        Return BccEmail
    End Function

    ''' <summary>
    ''' Opens the grouping window for the current document, after first logging who started it and
    ''' when.
    ''' </summary>
    Private Sub AgruparDocumentosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AgruparDocumentosToolStripMenuItem.Click

        ' The log line has the form: user, a colon, the short date, a dash, the long time, "@",
        ' the form title, and "- Agrupar Documentos".
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Agrupar Documentos")

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Both the origin and destination types on Principal are set to this form's document type
        ' before the child form is created.
        Principal.TpDocDestino = Me.lblTipoDoc.Text
        Principal.TpDocOrigem = Me.lblTipoDoc.Text

        ' The argument array passes the mode "AGRUPA" and the current document code. Nothing is
        ' passed in the last position, where BtnDxf_Click passes a key string.
        Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"AGRUPA", Me.CodigoTextBox2.Text}, True, Nothing)
    End Sub

    ''' <summary>
    ''' Returns the mail login name, read from whichever table the account check selects.
    ''' </summary>
    Private Function Get_Notify_USERNAME()
        Dim sqlConnection As SqlClient.SqlConnection = Nothing
        Dim UserName As String = String.Empty
        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            sqlConnection = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT USERNAME FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT USERNAME FROM CONFIGURACOES"
                End If
                .Connection = sqlConnection
            End With

            sqlConnection.Open()
            UserName = cmd.ExecuteScalar
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar utilizador de email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            sqlConnection.Close()
        End Try
        Return UserName
    End Function

    ''' <summary>
    ''' Returns the mail password column, read the same way. A failure shows a warning and returns
    ''' an empty string.
    ''' </summary>
    Private Function Get_Notify_USERPASS()
        Dim sqlConnection As SqlClient.SqlConnection = Nothing
        Dim UserNamePass As String = String.Empty
        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            sqlConnection = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            With cmd
                .CommandType = CommandType.Text
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT USERPASS FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT USERPASS FROM CONFIGURACOES"
                End If
                .Connection = sqlConnection
            End With
            sqlConnection.Open()
            UserNamePass = cmd.ExecuteScalar
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar password email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            sqlConnection.Close()
        End Try
        Return UserNamePass
    End Function

    ''' <summary>
    ''' Finds the customer's e-mail in one query. The subquery maps the document code to COD_CLIENTE
    ''' in DOCUMENTO_CB, and the outer query looks that value up as CODIGO_MANUAL in CLIENTES.
    ''' </summary>
    Private Function Get_Cliente_EMAILNOTIFICAR(ByVal CodDoc As String)
        Dim sqlConnection As SqlClient.SqlConnection = Nothing
        Dim EmailNotificarCliente As String = ""

        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            sqlConnection = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT EMAIL FROM CLIENTES WHERE CODIGO_MANUAL = (SELECT COD_CLIENTE FROM DOCUMENTO_CB WHERE CODIGO = @CodDoc)"
            ' A Nothing argument is replaced with an empty string before it is bound as the
            ' parameter.
            cmd.Parameters.AddWithValue("@CodDoc", If(CodDoc, String.Empty))
            cmd.Connection = sqlConnection

            sqlConnection.Open()

            ' No matching row gives Nothing. A null EMAIL, or a subquery that returns more than
            ' one row, raises an error that the catch turns into an empty string.
            EmailNotificarCliente = cmd.ExecuteScalar
        Catch ex As Exception
            EmailNotificarCliente = ""
        Finally
            sqlConnection.Close()
        End Try
        Return EmailNotificarCliente
    End Function

    ''' <summary>
    ''' Runs the same lookup against FORNECEDORES. It is still keyed by the document's COD_CLIENTE
    ''' column, which is matched here against supplier codes.
    ''' </summary>
    Private Function Get_Fornecedor_EMAILNOTIFICAR(ByVal CodDoc As String)
        Dim sqlConnection As SqlClient.SqlConnection = Nothing
        Dim EmailNotificarCliente As String = ""

        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            sqlConnection = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT EMAIL FROM FORNECEDORES WHERE CODIGO_MANUAL = (SELECT COD_CLIENTE FROM DOCUMENTO_CB WHERE CODIGO = @CodDoc)"
            cmd.Parameters.AddWithValue("@CodDoc", If(CodDoc, String.Empty))
            cmd.Connection = sqlConnection

            sqlConnection.Open()

            EmailNotificarCliente = cmd.ExecuteScalar
        Catch ex As Exception
            EmailNotificarCliente = ""
        Finally
            sqlConnection.Close()
        End Try
        Return EmailNotificarCliente
    End Function

    Public Function ValidateEmail(ByVal email As String) As Boolean
        Dim strpattern As String = "^(?<user>[^@]+)@(?<host>.+)$"
        Dim match As Match = New Regex(strpattern).Match(email)
        Return match.Success
    End Function

    Private Sub BtnSendEmail_Click(sender As Object, e As EventArgs) Handles BtnSendEmail.Click

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The body is Portuguese text addressed to the customer name on the form and names the
        ' document code. It ends with the text of Verifica_Empresa and a fixed footer line.
        Dim cliente As String = " Estimado Cliente " & Me.Nome_ClienteTextBox.Text
        Dim corpotexto As String = cliente & "  " & vbCrLf & "Vimos por este meio informar que procedemos à emissão do documento N.º " & Me.CodigoTextBox2.Text & vbCrLf & " Para mais informações consultar documento em anexo." & vbCrLf & vbCrLf & Verifica_Empresa().ToString & vbCrLf & "(enviado pelo software BRIROBEX GLASS®)"

        ' The sending itself is done by Envia_Documento_Email, using the document code, the body
        ' built above and the type text from the form.
        Envia_Documento_Email(Me.CodigoTextBox2.Text, corpotexto, Me.Tipo_DocTextBox.Text)

    End Sub

    Private Sub BtnDxf_Click(sender As Object, e As EventArgs) Handles BtnDxf.Click
        If Not _configuracoesHasDxf Then
            Exit Sub
        End If

        ' Empty fields fall back to "0" for the document code and 0 for the line ID. The issued
        ' flag comes from the header's auto code via isDocumentIssued and is False when that field
        ' is empty.
        Dim docCode As String = If(Me.CodigoTextBox2.Text.Trim.Length > 0, Me.CodigoTextBox2.Text.Trim(), "0")
        Dim lnAutoCode As Int64 = If(Me.Codigo_AutoTextBox2.Text.Trim.Length > 0, CLng(Me.Codigo_AutoTextBox2.Text.Trim), 0)
        Dim docIssued As Boolean = If(Me.Codigo_AutoTextBox.Text.Trim.Length > 0, isDocumentIssued(CLng(Me.Codigo_AutoTextBox.Text.Trim)), False)
        Dim drawNameIn As String = "DxfDraw"
        Dim drawNameOut As String = "DxfDrawDetail"

        If lnAutoCode = 0 Then
            _formDxf = Principal.AddChildFormArgs(GetType(FormDxf), sender, New Object() {Me, 0, docCode, False, docIssued, drawNameIn, drawNameOut}, True, sender.ToString & ":" & CStr(sender.GetHashCode))
            Exit Sub
        End If

        Dim documentoLn As New Model.DocumentoLnTable(_modelContext, lnAutoCode, Nothing)
        If Not documentoLn.Refresh Then
            BrirobexComponents.MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        '#90 isDocGroupedDet
        If Not IsNothing(documentoLn.GroupedExternalCodeHeaderId) Then
            ' A line with a non-zero GroupedExternalCodeHeaderId is passed on as issued, even when
            ' its own header is not issued.
            If CInt(documentoLn.GroupedExternalCodeHeaderId) <> 0 Then
                docIssued = True
            End If
        End If

        ' A separate ModelContext is opened only for the drawing check and closed right after,
        ' apart from the _modelContext used to read the line.
        Dim modelCtx As New Model.ModelContext(My.Settings.BrirobexConnectionString)
        Dim lnHasDraw As Int32 = -1
        If Not modelCtx.Open Then
            BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim dxfDraw As New Model.DxfDrawTable(modelCtx, lnAutoCode, Nothing)
        ' CheckIfExists returning -1 is treated as an error. Any other non-zero value reaches the
        ' form as True, and zero as False.
        lnHasDraw = dxfDraw.CheckIfExists(False)
        modelCtx.Close()
        modelCtx = Nothing
        If lnHasDraw = -1 Then
            BrirobexComponents.MessageBox.Show("Erro ao verificar dados de DXF da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The arguments are positional: the owner form, line ID, document code, has-drawing flag,
        ' issued flag, then the input and output draw names. The last argument is a key built from
        ' the sender's text and hash code.
        _formDxf = Principal.AddChildFormArgs(GetType(FormDxf), sender, New Object() {Me, lnAutoCode, docCode, lnHasDraw <> 0, docIssued, drawNameIn, drawNameOut}, True, sender.ToString & ":" & CStr(sender.GetHashCode))
    End Sub

    ''' <summary>
    ''' Returns the hasMolde flag from the first CONFIGURACOES row. It is True when the column is
    ''' null (through ISNULL) or the query fails. It is False when the column holds 0 or the table
    ''' has no rows, because Nothing then converts to False.
    ''' </summary>
    Private Function GetConfiguracoesHasMolde() As Boolean
        Dim sqlConnection As SqlClient.SqlConnection = Nothing
        Dim hasMolde As Boolean = True
        Dim connString As String = My.Settings.BrirobexConnectionString

        Try
            sqlConnection = New SqlClient.SqlConnection(connString)
            Dim cmd As New SqlClient.SqlCommand
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT TOP 1 ISNULL(hasMolde, 1) FROM configuracoes"
            cmd.Connection = sqlConnection
            sqlConnection.Open()
            hasMolde = cmd.ExecuteScalar
        Catch ex As Exception
        Finally
            sqlConnection.Close()
        End Try
        Return hasMolde

    End Function

    ''' <summary>
    ''' On this click only the licence check runs.
    ''' </summary>
    Private Sub ToolStripDropDownButton1_Click(sender As Object, e As EventArgs) Handles ToolStripDropDownButton1.Click

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub

    Private Sub OrdemPrToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrdemPrToolStripMenuItem.Click

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub

    Private Sub GuiasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GuiasToolStripMenuItem.Click

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub

    Private Sub PnlLoading_Paint(sender As Object, e As PaintEventArgs) Handles PnlLoading.Paint

    End Sub

    ''' <summary>
    ''' Like the other menu handlers above, this click runs only the licence check.
    ''' </summary>
    Private Sub GuiasToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GuiasToolStripMenuItem1.Click

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub
End Class
