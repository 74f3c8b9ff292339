' Helpers for the supplier automatic-payments form read the notification mail password and a
' supplier's notification email, check an email's shape, and pick the document series to use. Each
' database reader opens its own connection from the app settings. On failure it shows a message
' box and returns a fallback value instead of throwing. The password lookup first runs the
' email-account check, so the logged-in user's Apelido from the main form decides whether that
' user's password or the single CONFIGURACOES password is read.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports System.Net.Mail

Partial Public Class Pagamentos_Automaticos_FornecedoresNew
    Inherits DevComponents.DotNetBar.Office2007Form

    Enum FormModeEnum
        Master
        Detail
        Transition
    End Enum

    ''' <summary>
    ''' Returns String.Empty when the query or the CStr conversion fails; the message box is the
    ''' only sign of the failure.
    ''' </summary>
    Private Function _Get_Notify_USERPASS() As Object
        Dim conn As SqlConnection = Nothing
        Dim userPass As String = String.Empty
        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlConnection(connString)
            Dim cmd As New SqlCommand()
            With cmd
                .CommandType = CommandType.Text
                ' Runs its own query on a separate connection before this one is opened. A user
                ' whose HasEmailAccount is 0, NULL or missing falls through to the shared
                ' configuration password.
                If Get_User_Has_Email_Account() Then
                    .CommandText = "SELECT USERPASS FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", My.Forms.Principal.lblUser.Text.Trim())
                Else
                    .CommandText = "SELECT USERPASS FROM CONFIGURACOES"
                End If
                .Connection = conn
            End With
            conn.Open()
            userPass = CStr(cmd.ExecuteScalar())
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar password email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            conn.Close()
        End Try
        Return userPass
    End Function

    Private Function _Get_Fornecedor_EMAILNOTIFICAR(CodDoc As String) As Object
        Dim conn As SqlConnection = Nothing
        Dim email As String = ""
        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlConnection(connString)
            Dim cmd As New SqlCommand()
            cmd.CommandType = CommandType.Text
            ' No matching document or supplier gives no row, and CStr then yields "". A NULL
            ' EMAIL also stays "".
            cmd.CommandText = "SELECT EMAIL FROM FORNECEDORES WHERE CODIGO_MANUAL = (SELECT Cod_Fornecedor FROM PAGAMENTO_AUTO_FORN_CB WHERE CODIGO = @CodDoc)"
            ' A null document code is sent as "", so the parameter is never bound to Nothing.
            cmd.Parameters.AddWithValue("@CodDoc", If(CodDoc, ""))
            cmd.Connection = conn
            conn.Open()
            Dim valor As Object = cmd.ExecuteScalar()
            If Not IsDBNull(valor) Then email = CStr(valor)
        Catch ex As Exception
            ' Any SQL error lands here and yields "", including one raised when the subquery
            ' returns more than one row.
            email = ""
            BrirobexComponents.MessageBox.Show("Erro ao obter email de notificação do fornecedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            conn.Close()
        End Try
        Return email
    End Function

    Public Function _ValidateEmail(email As String) As Boolean
        ' Requires only at least one non-@ character, an @, and at least one more character. "a@b"
        ' and "a@b@c" pass (user "a", host "b@c"), while "@b" and "a@" fail. A Nothing argument
        ' makes Regex.Match throw.
        Dim emailRegex As New Regex("^(?<user>[^@]+)@(?<host>.+)$")
        Return emailRegex.Match(email).Success
    End Function

    Private Function GetSerialForPGF() As Model.SerialTable
        Dim serialContext As New Model.EntityContext(Of Model.SerialTable)(_modelContext, New Model.SerialTable(_modelContext, Nothing, Nothing))
        Dim filtros As New Dictionary(Of String, Object)
        filtros.Add("IsActive", True)
        filtros.Add("IsDeleted", False)
        Dim ordem As New Dictionary(Of String, String)
        ordem.Add("IsDefault", "DESC")
        ordem.Add("ID", "DESC")
        ' Only active, non-deleted series come back, ordered default-first and then by descending
        ' ID.
        Dim series As Dictionary(Of String, Model.SerialTable) = serialContext.List(filtros, ordem, Nothing)
        If IsNothing(series) Then
            Return Nothing
        ElseIf series.Count = 0 Then
            Return Nothing
        Else
            Dim seriesValidas As New Dictionary(Of String, Model.SerialTable)
            For Each serie As Model.SerialTable In series.Values
                Dim dataSerie = serie.GetDate()
                ' If any series cannot supply a date, the whole search returns Nothing rather than
                ' skipping that series.
                If IsNothing(dataSerie) Then
                    Return Nothing
                End If
                Dim dataAtual As DateTime = dataSerie.Value
                ' Moves EndDate to the last second of its day so the end day itself still counts.
                ' Without this, an end stored at midnight would fail against a current time of
                ' 10:00 that day. The loaded series object itself is changed.
                serie.EndDate = New DateTime(serie.EndDate.Year, serie.EndDate.Month, serie.EndDate.Day, 23, 59, 59)
                ' Both date bounds are strict and an ATCode is required. And evaluates every
                ' operand, so ATCode is read even after a date test fails.
                If DateTime.Compare(serie.BeginDate, dataAtual) < 0 And DateTime.Compare(serie.EndDate, dataAtual) > 0 And Not IsNothing(serie.ATCode) Then
                    Dim linhas As Dictionary(Of String, Model.SerialDocTypeTable) = serie.GetLines()
                    If IsNothing(linhas) Then
                        Return Nothing
                    End If
                    For Each linha As Model.SerialDocTypeTable In linhas.Values
                        If linha.DocTypeID = 27 And linha.IsActive And Not linha.IsDeleted Then
                            ' Exit For keeps a series from being added twice under the same ID key
                            ' when several of its lines match doc type 27.
                            seriesValidas.Add(CStr(serie.ID), serie)
                            Exit For
                        End If
                    Next
                End If
            Next

            ' First choice is a valid series whose doc type 27 line is itself marked default,
            ' taken in the dictionary's enumeration order.
            For Each serieValida As Model.SerialTable In seriesValidas.Values
                Dim linhasValidas As Dictionary(Of String, Model.SerialDocTypeTable) = serieValida.GetLines()
                If IsNothing(linhasValidas) Then
                    Return Nothing
                End If
                For Each linhaValida As Model.SerialDocTypeTable In linhasValidas.Values
                    If linhaValida.IsDefault And linhaValida.DocTypeID = 27 And linhaValida.IsActive And Not linhaValida.IsDeleted Then
                        Return serieValida
                    End If
                Next
            Next

            ' Fallback is a valid series flagged default at series level. When neither pass
            ' matches, Nothing is returned.
            For Each seriePadrao As Model.SerialTable In seriesValidas.Values
                If seriePadrao.IsDefault And seriePadrao.IsActive And Not seriePadrao.IsDeleted Then
                    Return seriePadrao
                End If
            Next

            Return Nothing
        End If
    End Function

    Private Function Get_User_Has_Email_Account() As Boolean
        Dim conn As SqlConnection = Nothing
        Dim hasAccount As Boolean = False
        Dim connString As String = My.Settings.BrirobexConnectionString
        Try
            conn = New SqlConnection(connString)
            Dim cmd As New SqlCommand()
            cmd.CommandType = CommandType.Text
            ' ISNULL turns a NULL flag into 0. With no matching employee, ExecuteScalar returns
            ' Nothing, which CBool also turns into False.
            cmd.CommandText = "SELECT ISNULL(HasEmailAccount, 0) FROM FUNCIONARIOS WHERE Apelido = @Apelido"
            cmd.Parameters.AddWithValue("@Apelido", My.Forms.Principal.lblUser.Text.Trim())
            cmd.Connection = conn
            conn.Open()
            hasAccount = CBool(cmd.ExecuteScalar())
        Catch ex As Exception
            ' After an error False is returned, which sends the password lookup to the shared
            ' configuration row.
            BrirobexComponents.MessageBox.Show("Erro ao verificar existencia de conta de email de funcionario!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            conn.Close()
        End Try
        Return hasAccount
    End Function
End Class
