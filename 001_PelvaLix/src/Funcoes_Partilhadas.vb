' Helpers shared by PelvaLix (001) and Brirobex (003): this one file is compiled by both
' projects (003 links it), so each helper has a single copy. Nothing here reads My.Settings,
' because the two programs name their connection string differently.
Imports System.Data.SqlClient

Partial Public Module Funcoes_Partilhadas

    ''' <summary>
    ''' kill process
    ''' </summary>
    ''' <param name="processname">process name</param>
    Public Function Killprocess(ByVal processname As String)
        Dim Ser() As Process, tmp As String
        Ser = Process.GetProcesses
        tmp = ""

        For P = 0 To Ser.GetUpperBound(0)
            ' Mono reads a process's name when asked, so a process that has ended since the list was taken has
            ' none (InvalidOperationException): it is not one to end.
            Try
                tmp = tmp & Ser(P).ProcessName & vbLf & vbCr

                If Ser(P).ProcessName = processname Then
                    Ser(P).Kill()
                End If
            Catch ex As InvalidOperationException When Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Ser(P).HasExited
            End Try
        Next
        Return 0
    End Function

    ''' <summary>
    ''' decrypt password
    ''' </summary>
    ''' <param name="Text">encrypted password</param>
    ''' <returns></returns>

    Public Function SimpleCrypt(ByVal Text As String) As String
        Dim Chiper As String = ""

        For T As Integer = 1 To Len(Text)
            If Asc(Mid(Text, T, 1)) < 128 Then
                Chiper = Asc(Mid(Text, T, 1)) + 128
            ElseIf Asc(Mid(Text, T, 1)) > 128 Then
                Chiper = Asc(Mid(Text, T, 1)) - 128
            End If

            Mid(Text, T, 1) = Chr(Chiper)
        Next

        Return Text
    End Function

    ''' <summary>
    ''' get value from connection string
    ''' </summary>
    ''' <param name="connectionString">connection string</param>
    ''' <param name="key">value</param>
    ''' <returns>string (ex: Server ...>data source=<servername\database name>\ )</returns>
    Public Function GetValueFromConectionString(ByVal connectionString As String, ByVal key As String) As String
        If connectionString.Trim().Length = 0 Or key.Trim().Length = 0 Then Return ""

        ' correct some diferent possibilities of strings: Password=Myceipass;  or |DataDirectory|\Test.mdf; Password = Myceipass; 
        connectionString = connectionString.Replace(" = ", "=").Replace(" =", "=").Replace("= ", "=").Trim()
        key = key.Trim() & "="

        ' if the key dont exists we have no password (db with no password)
        Dim startPosition As Integer = connectionString.IndexOf(key, StringComparison.OrdinalIgnoreCase)
        If startPosition = -1 Then Return ""

        ' get next ';' after startPosition ("data source=<servername\database name>\")
        Dim endPosition As Integer = connectionString.IndexOf(Chr(59), startPosition)

        ' if ';' not found. get all string
        If endPosition = -1 Then endPosition = connectionString.Length

        ' if we have no more lenght to the connection string this database has no password on connectionstring
        If endPosition <= startPosition Then Return ""

        ' restore the value
        Return connectionString.Substring(startPosition + key.Length, endPosition - startPosition - key.Length)
    End Function

    ''' <summary>
    ''' validate expired
    ''' </summary>
    ''' <param name="serverDataBase">connection string of the program's database</param>
    ''' <param name="exception">set when the date could not be read or compared; the result is then 1</param>
    ''' <returns>dias de diferença para o prazo da licença (se valor negativo então ainda tem dias de utilização)</returns>
    Public Function Verifica_Validade_Licensa(ByVal serverDataBase As String, ByRef exception As Exception) As Long

        ' variables to connect to server
        Dim dbConnection As SqlConnection = Nothing
        Dim dbCommand As SqlCommand = Nothing
        Dim dbResult As String = String.Empty

        ' variables to count days
        Dim currentDay As String
        Dim currentMonth As String
        Dim currentYear As String
        Dim currentDate As String
        Dim databaseDate As String = String.Empty

        exception = Nothing

        ' set current DATE
        currentDay = Date.Today.Date.Day.ToString()
        If currentDay.Length = 1 Then currentDay = "0" & currentDay

        currentMonth = Date.Today.Date.Month.ToString()
        If currentMonth.Length = 1 Then currentMonth = "0" & currentMonth

        currentYear = Date.Today.Date.Year.ToString()

        currentDate = currentDay & "-" & currentMonth & "-" & currentYear

        ' get expire date from server
        Try
            ' connect to server
            dbConnection = New SqlConnection(serverDataBase)

            ' get expire date information from server
            dbCommand = New SqlCommand
            dbCommand.CommandType = Data.CommandType.Text
            dbCommand.CommandText = "SELECT DTV FROM CONFIGURACOES"
            dbCommand.Connection = dbConnection

            ' execute command
            dbConnection.Open()

            databaseDate = dbCommand.ExecuteScalar()

            ' get information from server
            databaseDate = SimpleCrypt(databaseDate)

            ' count the number os days beetwen current date and program expire date
            With dbCommand
                .CommandType = Data.CommandType.Text
                .CommandText = "SELECT DATEDIFF(day,convert(smalldatetime,@databaseDate,103),convert(smalldatetime,@currentDate,103)) AS DiffDate"
                .Parameters.AddWithValue("@databaseDate", databaseDate)
                .Parameters.AddWithValue("@currentDate", currentDate)
                .Connection = dbConnection
            End With

            ' get the result of the count
            dbResult = dbCommand.ExecuteScalar()

            ' CLng stays inside the Try: a missing date or result is an error, and the error result 1
            ' counts as expired
            Return CLng(dbResult)
        Catch ex As System.Exception
            exception = New Exception("Erro ao verificar validade da licença!", ex)
            Return 1
        Finally
            If dbConnection IsNot Nothing Then dbConnection.Close()
        End Try
    End Function
End Module
