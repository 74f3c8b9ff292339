' The updaters share My.Settings, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each xUnit test gets a new instance of this class, so the constructor gives every test its own
''' catalog name, PelvaLixTest followed by a new Guid, on the SQL Server whose address
''' SQLSERVER_STANDIN holds. The updater and the test's own queries therefore work on one database
''' that no other test touches.
''' </summary>
Public Class DatabaseUpdaterTests

    ' The tables the batch 20161015 alters, as an older database holds them, with the constraint
    ' names the batch drops and rebuilds.
    Private Const OldSchema As String =
        "CREATE TABLE TIPO_MOEDA (Codigo varchar(10) NOT NULL CONSTRAINT [PK__TIPO_MOEDA__2D27B809] PRIMARY KEY, Descricao varchar(50));" &
        "CREATE TABLE ZONAS (Codigo int NOT NULL CONSTRAINT [PK__ZONAS__0BC6C43E] PRIMARY KEY, Descricao varchar(50));" &
        "CREATE TABLE GRUPOS_CLIENTES (Codigo int NOT NULL CONSTRAINT [PK__GRUPOS_CLIENTES__7C8480AE] PRIMARY KEY, Descricao varchar(50));" &
        "CREATE TABLE COND_PAGAMENTO (Codigo int NOT NULL CONSTRAINT [PK__COND_PAGAMENTO__0F975522] PRIMARY KEY, Descricao varchar(50));" &
        "CREATE TABLE CLIENTES (Codigo bigint NOT NULL PRIMARY KEY, Codigo_Manual varchar(10), Nome varchar(100), Moeda varchar(10) CONSTRAINT [FK__CLIENTES__Moeda__2F10007B] REFERENCES TIPO_MOEDA(Codigo), Zona_Cliente int CONSTRAINT [FK__CLIENTES__Zona_C__300424B4] REFERENCES ZONAS(Codigo), Grupo_Clientes int CONSTRAINT [FK__CLIENTES__Grupo___30F848ED] REFERENCES GRUPOS_CLIENTES(Codigo), Pagamento int CONSTRAINT [FK__CLIENTES__Pagame__31EC6D26] REFERENCES COND_PAGAMENTO(Codigo));" &
        "CREATE TABLE FORNECEDORES (Codigo bigint NOT NULL PRIMARY KEY, Codigo_Manual varchar(10), Nome varchar(100), Moeda varchar(10) CONSTRAINT [FK__FORNECEDO__Moeda__3E52440B] REFERENCES TIPO_MOEDA(Codigo), Pagamento int CONSTRAINT [FK__FORNECEDO__Pagam__3F466844] REFERENCES COND_PAGAMENTO(Codigo));" &
        "CREATE TABLE FUNCIONARIOS (Codigo int NOT NULL PRIMARY KEY, Nome varchar(100), Grupo_Clientes int CONSTRAINT [FK__FUNCIONAR__Grupo__398D8EEE] REFERENCES GRUPOS_CLIENTES(Codigo));" &
        "CREATE TABLE PAGAMENTO_AUTO_CLI_CB (Codigo_Auto int IDENTITY(1,1) PRIMARY KEY, Codigo varchar(20), Cod_Cliente varchar(10), Data_Emissao datetime, Nome_Cliente varchar(100), Valor_Pagamento float, Desconto float, GrandTotal float, Credito float, CreditoAnterior float, VAtribuido float, Documentos varchar(255), Criado varchar(50), NaoReconciliado bit, Cheque bit, Numerario bit, Transferencia bit, Letras bit, OPrinted bit, Debito bit, ENCCONTAS bit, DescPercent bit, PgPConta bit, ExportCont bit, Depositado bit);" &
        "CREATE TABLE PAGAMENTO_AUTO_FORN_CB (Codigo_Auto int IDENTITY(1,1) PRIMARY KEY, Codigo varchar(20), Cod_Fornecedor varchar(10), Data_Emissao datetime, Nome_Fornecedor varchar(100), Valor_Pagamento float, Desconto float, GrandTotal float, Credito float, CreditoAnterior float, VAtribuido float, Documentos varchar(255), Criado varchar(50), NaoReconciliado bit, Cheque bit, Numerario bit, Transferencia bit, Letras bit, OPrinted bit, Debito bit, ENCCONTAS bit, DescPercent bit, PgPConta bit, ExportCont bit);" &
        "CREATE TABLE PAGAMENTO_AUTO_CLI_LN (Codigo int, Cod_Recibo varchar(20), Valor_Recibo float, Data_Pagamento datetime, VDesconto float, VPago float, VPendente float, VRemanescente float);" &
        "CREATE TABLE PAGAMENTO_AUTO_FORN_LN (Codigo int, Cod_Recibo varchar(20), Valor_Recibo float, Data_Pagamento datetime, VDesconto float, VPago float, VPendente float, VRemanescente float);" &
        "CREATE TABLE ISENCOES_IVA (ID int NOT NULL CONSTRAINT [PK_ISENCOES_IVA] PRIMARY KEY, Descricao varchar(100));" &
        "CREATE TABLE TBPRECOS_CB (ID int NOT NULL CONSTRAINT [PK_TBPRECOS_CB] PRIMARY KEY, Descricao varchar(50));" &
        "CREATE TABLE TBPRECOS_LN (ID int NOT NULL PRIMARY KEY, Id_CB int CONSTRAINT [FK_TBPRECOS_LN_TBPRECOS_CB] REFERENCES TBPRECOS_CB(ID), Preco float);" &
        "CREATE TABLE Entity (Id int NOT NULL PRIMARY KEY, Nome varchar(100));" &
        "CREATE TABLE DOCUMENTO_CB (Codigo int NOT NULL PRIMARY KEY, Cod_Cliente varchar(10));" &
        "INSERT INTO TIPO_MOEDA VALUES ('EUR', 'Euro'); INSERT INTO ZONAS VALUES (1, 'Norte'); INSERT INTO GRUPOS_CLIENTES VALUES (1, 'Geral'); INSERT INTO COND_PAGAMENTO VALUES (1, 'Pronto');" &
        "INSERT INTO CLIENTES VALUES (7, 'C1', 'Cliente Um', 'EUR', 1, 1, 1);" &
        "INSERT INTO PAGAMENTO_AUTO_CLI_CB (Codigo, Cod_Cliente, Data_Emissao, Nome_Cliente, Valor_Pagamento, Desconto, GrandTotal, Credito, CreditoAnterior, VAtribuido, Documentos, Criado, NaoReconciliado, Cheque, Numerario, Transferencia, Letras, OPrinted, Debito, ENCCONTAS, DescPercent, PgPConta, ExportCont, Depositado) VALUES ('P1', 'C1', '2016-10-01', NULL, 10, 0, 10, 0, 0, 10, 'FT 1', 'admin', 0, 0, 1, 0, 0, 1, 0, 0, 0, 0, 0, 0);" &
        "INSERT INTO DOCUMENTO_CB VALUES (1, 'C1'); INSERT INTO TBPRECOS_CB VALUES (1, 'Base'); INSERT INTO TBPRECOS_LN VALUES (1, 1, 2.5); INSERT INTO TBPRECOS_LN VALUES (2, NULL, 3.5)"

    ''' <summary>
    ''' Set once in the constructor. Query uses it, and it is also written into PelvaLix's settings,
    ''' so the test reads back exactly what the updater changed.
    ''' </summary>
    Private ReadOnly connectionString As String

    Public Sub New()
        Dim server = Environment.GetEnvironmentVariable("SQLSERVER_STANDIN")
        If String.IsNullOrEmpty(server) Then
            ' Throws rather than skipping, so a run with no server configured fails every test
            ' here instead of passing silently.
            Throw New InvalidOperationException("SQLSERVER_STANDIN is not set: start stubs/SqlServer and set it to 127.0.0.1,<port>.")
        End If
        ' With the "N" format the Guid is 32 hex digits with no dashes, which is valid inside an
        ' unquoted catalog name.
        connectionString = "Data Source=" & server & ";Initial Catalog=PelvaLixTest" & Guid.NewGuid().ToString("N") & ";User Id=sa;Password=sa;Encrypt=False"
        ' PelvaLix reads its database from My.Settings.ConnectionString.
        Dim settingsType = GetType(PelvaLix.DatabaseUpdater).Assembly.GetType("PelvaLix.My.MySettings")
        ' My.MySettings is not public to the test assembly, so its shared Default instance is
        ' reached by reflection and used through the ApplicationSettingsBase indexer.
        Dim settings = CType(settingsType.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        ' This changes the value only in memory, for this process. Every DatabaseUpdater created
        ' later in the process reads it, which is why the assembly turns off parallel tests.
        settings("ConnectionString") = connectionString
    End Sub

    ''' <summary>
    ''' ExecuteScalar returns the first column of the first row, or Nothing when there are no rows.
    ''' Schema batches such as OldSchema therefore run through it too, as one command with
    ''' statements separated by semicolons.
    ''' </summary>
    Private Function Query(sql As String) As Object
        Using conn As New SqlConnection(connectionString), cmd As New SqlCommand(sql, conn)
            conn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ' Runs Update, answering the updater's Yes/No prompt with "answer"; returns the prompts seen.
    Private Function RunUpdate(answer As String) As Integer
        Dim prompts = 0
        ' A Windows Forms timer ticks only while a message loop pumps on this thread. During
        ' Update that loop is the modal prompt's own, so the tick finds the prompt open and
        ' answers it.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' ToArray takes a snapshot first, because clicking a button closes its form
                    ' and changes OpenForms while it is being enumerated.
                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "IMPORTANTE!").ToArray()
                        ' Removing "&" drops the mnemonic marker, so a caption such as "&Yes"
                        ' matches the answer "Yes".
                        For Each b In f.Controls.OfType(Of Button)().Where(Function(x) x.Text.Replace("&", "") = answer).ToArray()
                            ' The count is of clicks made. After one prompt answered with Yes, the
                            ' result is 1.
                            prompts += 1
                            b.PerformClick()
                        Next
                    Next
                End Sub
            timer.Start()
            Dim updater As New PelvaLix.DatabaseUpdater()
            updater.Update()
        End Using
        Return prompts
    End Function

    <Fact>
    Public Sub UpdateAppliesTheBatchAndRecordsIt()
        ' Builds the older database, including the constraint names the batch drops and rebuilds.
        Query(OldSchema)

        Assert.Equal(1, RunUpdate("Yes"))

        Assert.Equal("20161015", Query("SELECT DatabaseUpdateId FROM DatabaseUpdateHistory"))
        Assert.Equal(0, Convert.ToInt32(Query("SELECT COUNT(*) FROM DatabaseUpdate")))
        ' PAGAMENTO_AUTO_CLI_CB row P1 has Cod_Cliente 'C1', and CLIENTES has Codigo_Manual 'C1'
        ' with Codigo 7, so the batch is expected to fill ClienteId with 7.
        Assert.Equal(7L, Convert.ToInt64(Query("SELECT ClienteId FROM PAGAMENTO_AUTO_CLI_CB WHERE Codigo = 'P1'")))
        ' Row P1 was inserted with Nome_Cliente NULL, and the batch is expected to record that in
        ' DevError in this exact text.
        Assert.Equal("Nome_Cliente(NULL);", Query("SELECT DevError FROM PAGAMENTO_AUTO_CLI_CB WHERE Codigo = 'P1'"))
        Assert.Equal("EUR", Query("SELECT Moeda FROM CLIENTES WHERE Codigo = 7"))
        ' OldSchema inserts two TBPRECOS_LN rows, one with a NULL Id_CB. One row left means the
        ' row with no header was removed.
        Assert.Equal(1, Convert.ToInt32(Query("SELECT COUNT(*) FROM TBPRECOS_LN")))
        Assert.Equal(DBNull.Value, Query("SELECT EntityId FROM DOCUMENTO_CB"))
    End Sub

    <Fact>
    Public Sub UpdateSkipsABatchAlreadyApplied()
        ' A DOCUMENTO_CB that already has EntityId stands for a database the batch has already
        ' reached.
        Query("CREATE TABLE DOCUMENTO_CB (Codigo int NOT NULL PRIMARY KEY, EntityId int)")

        Assert.Equal(0, RunUpdate("Yes"))

        ' The count query would fail if the table were missing, so this also shows the updater
        ' creates DatabaseUpdateHistory even when it applies nothing.
        Assert.Equal(0, Convert.ToInt32(Query("SELECT COUNT(*) FROM DatabaseUpdateHistory")))
    End Sub

    <Fact>
    Public Sub DecliningThePromptLeavesTheDatabaseAsItWas()
        Query(OldSchema)

        ' xUnit's Assert.Throws(Of Exception) requires exactly System.Exception, not a subclass.
        Dim ex = Assert.Throws(Of Exception)(Sub() RunUpdate("No"))

        Assert.Equal("Atualização ao servidor anulada pelo Utilizador!", ex.Message)
        Assert.Equal(0, Convert.ToInt32(Query("SELECT COUNT(*) FROM DatabaseUpdateHistory")))
        ' Both TBPRECOS_LN rows remain, so even the batch's deletion did not happen.
        Assert.Equal(2, Convert.ToInt32(Query("SELECT COUNT(*) FROM TBPRECOS_LN")))
    End Sub
End Class

''' <summary>
''' This class is separate because it has no constructor that requires SQLSERVER_STANDIN, so it runs
''' without a database server.
''' </summary>
Public Class DatabaseUpdaterWithoutServerTests

    <Fact>
    Public Sub NewFailsClearlyWhenTheServerCannotBeReached()
        ' Binding to port 0 makes the system choose a free port. Stopping the listener then leaves
        ' nothing listening there, so a connection is refused at once.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Dim settingsType = GetType(PelvaLix.DatabaseUpdater).Assembly.GetType("PelvaLix.My.MySettings")
        Dim settings = CType(settingsType.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        ' Connect Timeout=3 limits how long the failing connection attempt can wait.
        settings("ConnectionString") = "Data Source=127.0.0.1," & port & ";Initial Catalog=None;User Id=sa;Password=sa;Connect Timeout=3"

        ' The failure is expected from the constructor itself, so creating a DatabaseUpdater
        ' already reaches the server.
        Dim ex = Assert.Throws(Of Exception)(Function() New PelvaLix.DatabaseUpdater())

        ' StartsWith allows the message to carry more text after the fixed prefix.
        Assert.StartsWith("erro ao aceder ao servidor de base de dados (DatabaseUpdater::BuildEnvironment)", ex.Message)
    End Sub
End Class
