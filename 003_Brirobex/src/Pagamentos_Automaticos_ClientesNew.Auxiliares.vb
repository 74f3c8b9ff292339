' Helper functions for the automatic customer payments form: they read the notification email
' account, fetch a customer's notification address, check an address's shape, add a customer-group
' restriction to an SQL string, and choose a document serial. Each database reader opens its own
' connection. The two credential readers call Get_User_Has_Email_Account first, so each makes two
' round trips and both pick the same source while the flag stays the same. Database errors are
' shown in a message box and the function returns its default value instead of throwing. The two
' serial pickers share one three-stage selection and differ only in the document type ID they
' compare, 26 or 28.
Imports BrirobexComponents
Imports System.Data.SqlClient
Imports Brirobex.Business
Imports BrirobexAT
Imports System.Net.Mail
Imports System.Text.RegularExpressions

Partial Public Class Pagamentos_Automaticos_ClientesNew
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Enum"
    ''' <summary>
    ''' Three form states; with no explicit values they are numbered 0, 1 and 2.
    ''' </summary>
    Public Enum FormModeEnum
        Master
        Detail
        Transition
    End Enum
#End Region


#Region "Functions auxiliares"

    ''' <summary>
    ''' Declared without a return type, so it returns Object. It reads the user's own USERNAME when
    ''' the flag is set, otherwise the first row's value from CONFIGURACOES.
    ''' </summary>
    Private Function _Get_Notify_USERNAME()
        Dim cn As SqlClient.SqlConnection = Nothing
        Dim str As String = String.Empty
        Dim sConString As String = My.Settings.BrirobexConnectionString

        Try
            cn = New SqlConnection(sConString)
            Dim cmd As New SqlClient.SqlCommand

            With cmd
                .CommandType = CommandType.Text

                ' The flag check runs on a separate connection before this one opens. If that
                ' check fails, it shows its own message and returns False, so the shared
                ' configuration account is used.
                If Get_User_Has_Email_Account() = True Then
                    .CommandText = "SELECT USERNAME FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT USERNAME FROM CONFIGURACOES"
                End If


                .Connection = cn
            End With

            cn.Open()

            ' No row gives Nothing rather than an empty string. A NULL column value fails the
            ' String conversion, which is caught and returns the empty string.
            str = cmd.ExecuteScalar()

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar utilizador de email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GoTo EndSub
        Finally
            ' Runs on both the normal path and the error path, so the connection is closed before
            ' the jump to the return.
            cn.Close()
        End Try
EndSub:
        Return str

    End Function

    ''' <summary>
    ''' Picks USERPASS by the same rule as _Get_Notify_USERNAME, so the name and password come from
    ''' the same account. No row gives Nothing, and a NULL value ends as an empty string after the
    ''' error message.
    ''' </summary>
    Private Function _Get_Notify_USERPASS()
        Dim cn As SqlClient.SqlConnection = Nothing
        Dim str As String = String.Empty
        Dim sConString As String = My.Settings.BrirobexConnectionString

        Try
            cn = New SqlConnection(sConString)
            Dim cmd As New SqlClient.SqlCommand

            With cmd
                .CommandType = CommandType.Text

                If Get_User_Has_Email_Account() = True Then
                    .CommandText = "SELECT USERPASS FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                    .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                Else
                    .CommandText = "SELECT USERPASS FROM CONFIGURACOES"
                End If

                .Connection = cn
            End With

            cn.Open()

            str = cmd.ExecuteScalar()

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar password email de notificação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GoTo EndSubrr
        Finally
            cn.Close()
        End Try
EndSubrr:
        Return str

    End Function

    ''' <summary>
    ''' Follows the payment document with CODIGO = CodDoc to its COD_CLIENTE, then returns that
    ''' customer's EMAIL, matched on CODIGO_MANUAL.
    ''' </summary>
    Private Function _Get_Cliente_EMAILNOTIFICAR(CodDoc As String)

        Dim cn As SqlClient.SqlConnection = Nothing
        Dim str As String = ""
        Dim sConString As String = My.Settings.BrirobexConnectionString

        Try
            cn = New SqlConnection(sConString)

            Dim cmd As New SqlClient.SqlCommand

            With cmd
                .CommandType = CommandType.Text

                ' The subquery must yield at most one row. More than one raises an SQL error,
                ' which is caught, shown and gives an empty string.
                .CommandText = "SELECT EMAIL FROM CLIENTES " & _
                                "WHERE CODIGO_MANUAL = (SELECT COD_CLIENTE FROM PAGAMENTO_AUTO_CLI_CB WHERE CODIGO = @CodDoc)"
                ' A Nothing code is sent as an empty string, so the parameter always carries a
                ' value.
                .Parameters.AddWithValue("@CodDoc", If(CodDoc, String.Empty))

                .Connection = cn
            End With

            cn.Open()

            ' A NULL EMAIL ends as an empty string. No row at all returns Nothing.
            Dim valor As Object = cmd.ExecuteScalar
            If Not IsDBNull(valor) Then str = valor

        Catch ex As Exception
            str = ""
            MessageBox.Show("Erro ao obter email de notificação do cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GoTo EndSub
        Finally
            cn.Close()

        End Try

EndSub:
        Return str

    End Function

    'Function To Validate The E-Mail Address
    Public Function _ValidateEmail(ByVal email As String) As Boolean

        ' Only requires at least one non-@ character, an @, and at least one more character. For
        ' example, "a@b" passes, "@b" and "a@" fail, and "a@b@c" passes with host "b@c". A Nothing
        ' argument makes Regex.Match throw.
        Dim rx As Regex
        rx = New Regex("^(?<user>[^@]+)@(?<host>.+)$")
        Dim match As Match
        match = rx.Match(email)
        Return (match.Success)

    End Function

    ''' <summary>
    ''' Adds "Grupo_Clientes = &lt;group&gt;" to a query unless the group is "0" or the user has
    ''' access "A" to this form. For example, "SELECT * FROM T ORDER BY X" with group 5 becomes
    ''' "SELECT * FROM T WHERE Grupo_Clientes = 5 ORDER BY X".
    ''' </summary>
    Private Function SecurityFilterRowsAccessSqlFilter(ByVal sql As String) As String

        Dim clientGroup As String
        clientGroup = Principal.lblClientsGroup.Text.Trim()
        Dim codGrupoArmazem As String = String.Empty

        If clientGroup = String.Empty Then
            ' The integer is converted implicitly to the text "2147483647" and used as the group
            ' value.
            clientGroup = Int32.MaxValue
        End If

        If IsNothing(sql) Then
            sql = String.Empty
            Return sql
        End If

        If clientGroup = "0" Then
            Return sql
        End If

        If SecurityAppAccess("FRM.VENDAS.PAGAMENTOS_AUTOMATICOS_CLIENTESNEW", "A") = False Then

            ' Length - 1 means "no ORDER BY clause", so the whole text stays in sqlQuery. The
            ' search is case-sensitive and uses the first occurrence.
            Dim index As Integer = sql.Length - 1
            If sql.IndexOf("ORDER BY") <> -1 Then
                index = sql.IndexOf("ORDER BY")
            End If

            Dim sqlQuery As String = sql
            Dim sqlOrderBy As String = String.Empty

            If index < sql.Length - 1 Then
                sqlQuery = sql.Substring(0, index)
                sqlOrderBy = sql.Substring(index, (sql.Length - index))
            End If

            sqlQuery = sqlQuery.Trim()
            sqlOrderBy = sqlOrderBy.Trim()

            ' A case-sensitive search anywhere in the text, so a WHERE inside a subquery also
            ' counts.
            If sql.Trim().IndexOf("WHERE") = -1 Then
                sql = sqlQuery & " WHERE " & "Grupo_Clientes = " & clientGroup & " " & sqlOrderBy
            Else
                ' If this exact condition text is already present, the query is returned as it is,
                ' so repeated calls don't add it twice.
                If sql.Trim().IndexOf("Grupo_Clientes = " & clientGroup & "") = -1 Then
                    sql = sqlQuery & " AND Grupo_Clientes = " & clientGroup & " " & sqlOrderBy
                End If
            End If
            sql = sql.Trim

        End If

        Return sql

    End Function

    ''' <summary>
    ''' Returns an active serial valid on its own date that has an AT code and an active line for
    ''' document type 26. It prefers one whose type-26 line is the default, then one that is the
    ''' default serial itself, and otherwise returns Nothing.
    ''' </summary>
    Private Function GetSerialForPGC() As Model.SerialTable

        Dim contextSerial As New Model.EntityContext(Of Model.SerialTable)(_modelContext, New Model.SerialTable(_modelContext, Nothing, Nothing))
        Dim serials As Dictionary(Of String, Model.SerialTable)

        Dim filters As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        filters.Add("IsActive", True)
        filters.Add("IsDeleted", False)
        Dim orderBy As Dictionary(Of String, String) = New Dictionary(Of String, String)
        orderBy.Add("IsDefault", "DESC")
        orderBy.Add("ID", "DESC")
        serials = contextSerial.List(filters, orderBy, Nothing)

        If IsNothing(serials) Then Return Nothing
        If serials.Count = 0 Then Return Nothing

        Dim serialsOnDate As Dictionary(Of String, Model.SerialTable) = New Dictionary(Of String, Model.SerialTable)
        For Each serial In serials.Values
            'Comparações só com datas TRUCAR HORAS
            Dim beginDate As Date = If(serial.GetDate, Date.MinValue)

            ' One serial with no date ends the whole search with Nothing, even if later serials
            ' would qualify.
            If beginDate = Date.MinValue Then Return Nothing
            ' Moves EndDate to 23:59:59 on the same day so the whole last day counts. This changes
            ' the listed serial object itself.
            serial.EndDate = New Date(serial.EndDate.Year, serial.EndDate.Month, serial.EndDate.Day, 23, 59, 59)

            ' Both comparisons are strict, so a date equal to BeginDate is excluded. Because And
            ' does not short-circuit, all three tests are always evaluated.
            If serial.BeginDate < beginDate And serial.EndDate > beginDate And Not IsNothing(serial.ATCode) Then
                Dim docTypes As Dictionary(Of String, Model.SerialDocTypeTable) = serial.GetLines()
                If IsNothing(docTypes) Then Return Nothing

                For Each dt In docTypes.Values
                    If dt.DocTypeID = 26 And dt.IsActive = True And dt.IsDeleted = False Then
                        serialsOnDate.Add(serial.ID, serial)
                        Exit For
                    End If
                Next

            End If

        Next

        ' The second pass reloads each serial's lines and returns the first whose type-26 line is
        ' marked as the default.
        For Each serial In serialsOnDate.Values
            Dim ls As Dictionary(Of String, Model.SerialDocTypeTable) = serial.GetLines()
            If IsNothing(ls) Then Return Nothing
            For Each l In ls.Values

                If l.DocTypeID = 26 And l.IsActive = True And l.IsDeleted = False And l.IsDefault = True Then Return serial

            Next
        Next

        ' Fallback used when no type-26 line is the default: return the first kept serial that is
        ' itself the default.
        For Each serial In serialsOnDate.Values

            If serial.IsActive = True And serial.IsDeleted = False And serial.IsDefault = True Then Return serial

        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Same selection as GetSerialForPGC, but it keeps and prefers lines for document type 28.
    ''' </summary>
    Private Function GetSerialForDP() As Model.SerialTable

        Dim contextSerial As New Model.EntityContext(Of Model.SerialTable)(_modelContext, New Model.SerialTable(_modelContext, Nothing, Nothing))
        Dim serials As Dictionary(Of String, Model.SerialTable)

        Dim filters As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        filters.Add("IsActive", True)
        filters.Add("IsDeleted", False)
        Dim orderBy As Dictionary(Of String, String) = New Dictionary(Of String, String)
        orderBy.Add("IsDefault", "DESC")
        orderBy.Add("ID", "DESC")
        serials = contextSerial.List(filters, orderBy, Nothing)

        If IsNothing(serials) Then Return Nothing
        If serials.Count = 0 Then Return Nothing

        Dim serialsOnDate As Dictionary(Of String, Model.SerialTable) = New Dictionary(Of String, Model.SerialTable)
        For Each serial In serials.Values
            'Comparações só com datas TRUCAR HORAS
            Dim beginDate As Date = If(serial.GetDate, Date.MinValue)

            ' As in the type-26 search, one serial with no date ends the whole search with
            ' Nothing.
            If beginDate = Date.MinValue Then Return Nothing
            serial.EndDate = New Date(serial.EndDate.Year, serial.EndDate.Month, serial.EndDate.Day, 23, 59, 59)

            If serial.BeginDate < beginDate And serial.EndDate > beginDate And Not IsNothing(serial.ATCode) Then
                Dim docTypes As Dictionary(Of String, Model.SerialDocTypeTable) = serial.GetLines()
                If IsNothing(docTypes) Then Return Nothing

                For Each dt In docTypes.Values
                    If dt.DocTypeID = 28 And dt.IsActive = True And dt.IsDeleted = False Then
                        serialsOnDate.Add(serial.ID, serial)
                        Exit For
                    End If
                Next

            End If

        Next

        For Each serial In serialsOnDate.Values
            Dim ls As Dictionary(Of String, Model.SerialDocTypeTable) = serial.GetLines()
            If IsNothing(ls) Then Return Nothing
            For Each l In ls.Values

                If l.DocTypeID = 28 And l.IsActive = True And l.IsDeleted = False And l.IsDefault = True Then Return serial

            Next
        Next

        For Each serial In serialsOnDate.Values

            If serial.IsActive = True And serial.IsDeleted = False And serial.IsDefault = True Then Return serial

        Next

        Return Nothing

    End Function


    ''' <summary>
    ''' ISNULL turns a NULL flag into 0. The scalar then converts to Boolean, so any nonzero value
    ''' is True. No matching row gives Nothing, which converts to False, and errors also return
    ''' False.
    ''' </summary>
    Private Function Get_User_Has_Email_Account() As Boolean
        Dim cn As SqlClient.SqlConnection = Nothing
        Dim str As Boolean = False
        Dim sConString As String = My.Settings.BrirobexConnectionString

        Try
            cn = New SqlConnection(sConString)

            Dim cmd As New SqlClient.SqlCommand

            With cmd
                .CommandType = CommandType.Text

                .CommandText = "SELECT ISNULL(HasEmailAccount, 0) FROM FUNCIONARIOS WHERE Apelido = @Apelido"
                .Parameters.AddWithValue("@Apelido", Principal.lblUser.Text.Trim)
                .Connection = cn
            End With

            cn.Open()

            str = cmd.ExecuteScalar

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar existencia de conta de email de funcionario!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GoTo EndSub
        Finally
            cn.Close()
        End Try
EndSub:
        Return str

    End Function
#End Region




End Class
