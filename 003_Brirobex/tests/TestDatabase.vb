' The program's own database, made fresh for a test from 003_Brirobex/sql on the SQL Server stand-in,
' with the program's settings pointed at it.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' All members are Shared, and ConnectionString and My.Settings are process-wide state. This is why
''' test parallelization is turned off for the assembly.
''' </summary>
Public NotInheritable Class TestDatabase

    ''' <summary>
    ''' Set only by Create, through the property's backing field _ConnectionString. It stays Nothing
    ''' until Create has run, and Scalar and Execute use it.
    ''' </summary>
    Public Shared ReadOnly Property ConnectionString As String

    ''' <summary>Creates a new catalog from the schema and seed scripts and points My.Settings at it.</summary>
    Public Shared Function Create() As String
        ' Without the server address the whole test run stops here with the message below, before
        ' any connection is tried.
        Dim server = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN")
        If String.IsNullOrEmpty(server) Then
            Throw New InvalidOperationException("SQLSERVER_STANDIN is not set: start stubs/SqlServer and set it to 127.0.0.1,<port>.")
        End If
        ' A new GUID in the catalog name gives each call its own database on the same server.
        _ConnectionString = "Data Source=" & server & ";Initial Catalog=BrirobexTest" & Guid.NewGuid().ToString("N") & ";User Id=sa;Password=sa;Encrypt=False"
        Dim folder = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sql")
        Using conn As New SqlConnection(_ConnectionString)
            conn.Open()
            ' The scripts run in this order, each on the one open connection.
            For Each script In {"schema.sql", "views.sql", "procedures.sql", "seed.sql"}
                Dim text = IO.File.ReadAllText(IO.Path.Combine(folder, script))
                ' GO is a client-side batch separator, not T-SQL, so each script is split on lines
                ' holding only GO. Multiline makes ^ and $ match at each line.
                For Each batch In System.Text.RegularExpressions.Regex.Split(text, "^\s*GO\s*$", System.Text.RegularExpressions.RegexOptions.Multiline)
                    ' Batches that are only blank text are skipped, since a command with empty
                    ' text cannot be executed.
                    If batch.Trim().Length = 0 Then Continue For
                    Using cmd As New SqlCommand(batch, conn)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            Next
        End Using
        Dim programSettings = Settings()
        ' Both settings get the same string, so program code reading either one reaches the new
        ' catalog.
        programSettings("BrirobexConnectionString") = _ConnectionString
        programSettings("Brirobex_Server") = _ConnectionString
        Return _ConnectionString
    End Function

    ''' <summary>The program's My.Settings (a Friend class of the program).</summary>
    Public Shared Function Settings() As Configuration.ApplicationSettingsBase
        ' MySettings is Friend in the program's assembly, so it is found by name through a public
        ' type of that assembly and its Shared Default is read with a Nothing target.
        Dim settingsType = GetType(Brirobex.Funcoes_Partilhadas).Assembly.GetType("Brirobex.My.MySettings")
        Return CType(settingsType.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
    End Function

    ''' <summary>
    ''' Opens its own connection for each call. It returns the first column of the first row:
    ''' Nothing when there are no rows, and DBNull.Value for a NULL value.
    ''' </summary>
    Public Shared Function Scalar(sql As String) As Object
        Using conn As New SqlConnection(_ConnectionString), cmd As New SqlCommand(sql, conn)
            conn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Shared Sub Execute(sql As String)
        Using conn As New SqlConnection(_ConnectionString), cmd As New SqlCommand(sql, conn)
            conn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Class
