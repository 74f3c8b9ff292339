' Brings a SQL Server database's schema up to a fixed batch of changes, running every statement of
' the batch inside one transaction on one connection. The constructor first makes sure the
' bookkeeping tables DatabaseUpdate and DatabaseUpdateHistory exist, using a separate connection.
' Update then opens the working connection and transaction, turns the SQL list from Update20161015
' into commands bound to both, and records which application versions may run the batch and which
' column proves it has already run. DoUpdates skips an applied batch, asks the user to confirm,
' writes a start row, runs the statements in order, moves the row into history and commits once.
' Any failure rolls back, closes the connection and raises an exception naming the batch and, for
' statements, the index that failed.
Imports System.Data.SqlClient

''' <summary>
''' The three private dictionaries share one key, the batch id, and Update must fill all three under
''' the same key before DoUpdates runs; DoUpdates reads the version and check entries by indexing,
''' so a key present only in the command dictionary throws KeyNotFoundException.
''' </summary>
Public Class DatabaseUpdater
    ''' <summary>
    ''' Maps a batch id such as "20161015" to the SqlCommand array built by BuildUpdateBatches;
    ''' DoUpdates enumerates this dictionary and runs each array in index order.
    ''' </summary>
    Private _dicUpdateBatches As Dictionary(Of String, SqlCommand())
    ''' <summary>
    ''' Per batch id, the values of My.Settings.Versao that are allowed to run the batch; a version
    ''' not listed makes DoUpdates skip that batch without any message.
    ''' </summary>
    Private _dicBatchVersions As Dictionary(Of String, String())
    ''' <summary>
    ''' Per batch id, a two-element array: element 0 is a column name and element 1 a table name,
    ''' passed in that order to IsUpdated to decide whether the batch is already applied.
    ''' </summary>
    Private _dicBatchChecks As Dictionary(Of String, String())
    Public Sub New()
        _dicUpdateBatches = New Dictionary(Of String, SqlCommand())
        _dicBatchVersions = New Dictionary(Of String, String())
        _dicBatchChecks = New Dictionary(Of String, String())
        ' Runs during construction, so creating the updater already contacts the database and may
        ' create the bookkeeping tables; any exception it raises surfaces from New and no instance
        ' is returned.
        BuildEnvironment()
    End Sub
    ''' <summary>
    ''' Can run once per instance: a second call adds the key "20161015" to the dictionaries again
    ''' and Dictionary.Add throws ArgumentException before any SQL runs.
    ''' </summary>
    Public Sub Update()
        Dim dbConn As New SqlConnection(My.Settings.ConnectionString)
        Dim dbTrans As SqlTransaction

        ' The connection and its single transaction are shared by every batch command and by the
        ' bookkeeping statements, so either all changes of the run are committed at the end of
        ' DoUpdates or none are.
        dbConn.Open()
        dbTrans = dbConn.BeginTransaction("DatabaseUpdate")
        ' The commands are created here, before DoUpdates runs, each bound to dbConn and dbTrans;
        ' the id passed here must match the keys used in the two Add calls that follow.
        BuildUpdateBatches("20161015", Update20161015(), dbConn, dbTrans)
        ' The batch runs only when My.Settings.Versao equals "INO" or "IND"; any other value skips
        ' it and DoUpdates commits an empty transaction.
        _dicBatchVersions.Add("20161015", {"INO", "IND"})
        ' Column EntityId on DOCUMENTO_CB is added by the last statements of the batch, so its
        ' presence means the batch was already committed and DoUpdates leaves it alone.
        _dicBatchChecks.Add("20161015", {"EntityId", "DOCUMENTO_CB"})
        ' DoUpdates takes over the connection: it closes and disposes it after committing and on
        ' each of its handled failure paths.
        DoUpdates(dbConn, dbTrans)
    End Sub
    ''' <summary>
    ''' Returns the ordered statements for batch 20161015. Order matters throughout: columns are
    ''' filled before they become NOT NULL, constraints are dropped before the columns they cover
    ''' are altered, and keys are recreated afterwards. Each string later becomes its own
    ''' SqlCommand, so statements that must stand alone in a batch, such as CREATE TRIGGER, can sit
    ''' in the list.
    ''' </summary>
    Private Function Update20161015() As String()
        ' Declares indices 0 to 278, 279 slots, all filled below; raising the bound means filling
        ' the new slot too, because a slot left Nothing becomes a command without text that fails
        ' when executed and rolls back the whole run.
        Dim strSQLs(278) As String

        ' Guarded by IF NOT EXISTS on sys.columns, so the column is added only when absent; the
        ' next two steps give existing rows 0 and then forbid NULL, which would fail if any NULL
        ' were left.
        strSQLs(0) = "IF NOT EXISTS(SELECT * From sys.columns Where object_id = OBJECT_ID(N'[dbo].[PAGAMENTO_AUTO_CLI_CB]') And name = 'Multibanco') ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD [Multibanco] [bit]"
        strSQLs(1) = "Update [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Multibanco] = 0 WHERE [Multibanco] IS NULL"
        strSQLs(2) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Multibanco] [bit] Not NULL"
        strSQLs(3) = "IF NOT EXISTS(SELECT * From sys.columns Where object_id = OBJECT_ID(N'[dbo].[PAGAMENTO_AUTO_CLI_CB]') And name = 'Literal') ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD [Literal] [varchar](50)"
        ' The CASE returns the label of the first flag equal to 1 in the listed order, so a row
        ' with both Cheque and Multibanco set gets 'Cheque'; when no flag is set the result is
        ' NULL.
        strSQLs(4) = "Update [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Literal] = (SELECT" & vbNewLine &
            "   CASE" & vbNewLine &
            "       WHEN [Cheque] = 1 THEN 'Cheque'" & vbNewLine &
            "       WHEN [Numerario] = 1 THEN 'Numerário'" & vbNewLine &
            "       WHEN [Transferencia] = 1 THEN 'Transferencia'" & vbNewLine &
            "       WHEN [Letras] = 1 THEN 'Letras'" & vbNewLine &
            "       WHEN [ENCCONTAS] = 1 THEN 'Encontro de Contas'" & vbNewLine &
            "       WHEN [PgPConta] = 1 THEN 'Pagamento p / Conta'" & vbNewLine &
            "       WHEN [Multibanco] = 1 THEN 'Multibanco'" & vbNewLine &
            "       WHEN [Debito] = 1 THEN 'Débito em Conta'" & vbNewLine &
            "       Else NULL" & vbNewLine &
            "   END)" & vbNewLine &
            "From [PAGAMENTO_AUTO_CLI_CB] WHERE [Literal] IS NULL"
        ' Unguarded ADD: if ClienteId already exists the statement fails and the whole transaction
        ' rolls back, so reruns depend on the EntityId check in Update skipping the batch.
        strSQLs(5) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD [ClienteId] [bigint]"
        ' Scalar subquery: rows whose Cod_Cliente has no match in Clientes.Codigo_Manual get NULL,
        ' and two Clientes rows sharing one Codigo_Manual make the statement fail.
        strSQLs(6) = "Update [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [ClienteId] = (SELECT [Codigo] FROM [dbo].[Clientes] WHERE [Codigo_Manual] = [Cod_Cliente])"
        strSQLs(7) = "CREATE Index IX_PAGAMENTO_AUTO_CLI_CB__ClienteId ON [dbo].[PAGAMENTO_AUTO_CLI_CB] ([ClienteId])"
        ' The foreign key is added after the fill, so every non-NULL ClienteId written above is an
        ' existing Clientes.Codigo when the key is created.
        strSQLs(8) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT FK_PAGAMENTO_AUTO_CLI_CB__CLIENTES FOREIGN KEY ([ClienteId]) REFERENCES Clientes([Codigo])"

        'force pk in origin table
        strSQLs(9) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD [DevError] [varchar](255)"
        strSQLs(10) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD [DevVersion] [varchar](32)"
        ' Codigo must hold no NULL here; once it is NOT NULL, the UNIQUE constraint that follows
        ' fails if two rows share a Codigo.
        strSQLs(11) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Codigo] [varchar](20) Not NULL"
        strSQLs(12) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD Constraint UK_PAGAMENTO_AUTO_CLI_CB__Codigo UNIQUE ([Codigo])"

        'data quality fix
        strSQLs(13) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [DevError] = ISNULL([DevError],'') + 'Valor_Pagamento' + '(0);' WHERE [Valor_Pagamento] = 0"
        strSQLs(14) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [DevError] = ISNULL([DevError],'') + 'GrandTotal' + '(0);' WHERE [GrandTotal] = 0"

        ' Each following step replaces NULL with a placeholder and appends 'Column(NULL);' to
        ' DevError, so the ALTER ... NOT NULL steps further down find no NULL left and the rows
        ' stay traceable.
        strSQLs(15) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Cod_Cliente] = 'Unknown', [DevError] = ISNULL([DevError],'') + 'Cod_Cliente' + '(NULL);' WHERE [Cod_Cliente] IS NULL"
        ' Missing dates receive a fixed placeholder; the DevError tag is what distinguishes these
        ' rows from real dates afterwards.
        strSQLs(16) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Data_Emissao] = CONVERT(Datetime, '1900-01-01 00:00:00', 105), [DevError] = ISNULL([DevError],'') + 'Data_Emissao' + '(NULL);' WHERE [Data_Emissao] IS NULL"
        ' Nome_Cliente receives the text 'NULL', a four-character string rather than a SQL NULL,
        ' so it passes the later NOT NULL change.
        strSQLs(17) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Nome_Cliente] = 'NULL', [DevError] = ISNULL([DevError],'') + 'Nome_Cliente' + '(NULL);' WHERE [Nome_Cliente] IS NULL"
        strSQLs(18) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Valor_Pagamento] = 0, [DevError] = ISNULL([DevError],'') + 'Valor_Pagamento' + '(NULL);' WHERE [Valor_Pagamento] IS NULL"
        strSQLs(19) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Desconto] = 0, [DevError] = ISNULL([DevError],'') + 'Desconto' + '(NULL);' WHERE [Desconto] IS NULL"
        strSQLs(20) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [GrandTotal] = 0, [DevError] = ISNULL([DevError],'') + 'GrandTotal' + '(NULL);' WHERE [GrandTotal] IS NULL"

        strSQLs(21) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Credito] = 0, [DevError] = ISNULL([DevError],'') + 'Credito' + '(NULL);' WHERE [Credito] IS NULL"
        strSQLs(22) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [CreditoAnterior] = 0, [DevError] = ISNULL([DevError],'') + 'CreditoAnterior' + '(NULL);' WHERE [CreditoAnterior] IS NULL"
        strSQLs(23) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [VAtribuido] = 0, [DevError] = ISNULL([DevError],'') + 'VAtribuido' + '(NULL);' WHERE [VAtribuido] IS NULL"
        strSQLs(24) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Documentos] = 'Unknown', [DevError] = ISNULL([DevError],'') + 'Documentos' + '(NULL);' WHERE [Documentos] IS NULL"
        strSQLs(25) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Criado] = 'Unknown', [DevError] = ISNULL([DevError],'') + 'Criado' + '(NULL);' WHERE [Criado] IS NULL"
        strSQLs(26) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [NaoReconciliado] = 0, [DevError] = ISNULL([DevError],'') + 'NaoReconciliado' + '(NULL);' WHERE [NaoReconciliado] IS NULL"

        strSQLs(27) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Cheque] = 0, [DevError] = ISNULL([DevError],'') + 'Cheque' + '(NULL);' WHERE [Cheque] IS NULL"
        strSQLs(28) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Numerario] = 0, [DevError] = ISNULL([DevError],'') + 'Numerario' + '(NULL);' WHERE [Numerario] IS NULL"
        strSQLs(29) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Transferencia] = 0, [DevError] = ISNULL([DevError],'') + 'Transferencia' + '(NULL);' WHERE [Transferencia] IS NULL"
        strSQLs(30) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Letras] = 0, [DevError] = ISNULL([DevError],'') + 'Letras' + '(NULL);' WHERE [Letras] IS NULL"

        strSQLs(31) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [OPrinted] = 0, [DevError] = ISNULL([DevError],'') + 'OPrinted' + '(NULL);' WHERE [OPrinted] IS NULL"
        strSQLs(32) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Debito] = 0, [DevError] = ISNULL([DevError],'') + 'Debito' + '(NULL);' WHERE [Debito] IS NULL"
        strSQLs(33) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [ENCCONTAS] = 0, [DevError] = ISNULL([DevError],'') + 'ENCCONTAS' + '(NULL);' WHERE [ENCCONTAS] IS NULL"
        strSQLs(34) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [DescPercent] = 0, [DevError] = ISNULL([DevError],'') + 'DescPercent' + '(NULL);' WHERE [DescPercent] IS NULL"

        strSQLs(35) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [PgPConta] = 0, [DevError] = ISNULL([DevError],'') + 'PgPConta' + '(NULL);' WHERE [PgPConta] IS NULL"
        strSQLs(36) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [ExportCont] = 0, [DevError] = ISNULL([DevError],'') + 'ExportCont' + '(NULL);' WHERE [ExportCont] IS NULL"
        strSQLs(37) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_CB] SET [Depositado] = 0, [DevError] = ISNULL([DevError],'') + 'Depositado' + '(NULL);' WHERE [Depositado] IS NULL"

        'update data type and nullable properties
        strSQLs(38) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Cod_Cliente] [varchar](10) Not NULL"
        strSQLs(39) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Data_Emissao] [smalldatetime] Not NULL"
        strSQLs(40) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Nome_Cliente] [varchar](100) Not NULL"

        strSQLs(41) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Valor_Pagamento] [decimal](18, 3) Not NULL"
        strSQLs(42) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Desconto] [decimal](18, 3) Not NULL"
        strSQLs(43) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [GrandTotal] [decimal](18, 3) Not NULL"

        strSQLs(44) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Credito] [decimal](18, 3) Not NULL"
        strSQLs(45) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [CreditoAnterior] [decimal](18, 3) Not NULL"
        strSQLs(46) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [VAtribuido] [decimal](18, 3) Not NULL"

        ' Flag columns become NOT NULL bit only after their NULLs were set to 0 in the
        ' data-quality steps.
        strSQLs(47) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Cheque] bit Not NULL"
        strSQLs(48) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Numerario] bit Not NULL"
        strSQLs(49) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Transferencia] bit Not NULL"
        strSQLs(50) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Letras] bit Not NULL"

        strSQLs(51) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Debito] bit Not NULL"
        strSQLs(52) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [ENCCONTAS] bit Not NULL"
        strSQLs(53) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [DescPercent] bit Not NULL"
        strSQLs(54) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [PgPConta] bit Not NULL"

        strSQLs(55) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [ExportCont] bit Not NULL"
        strSQLs(56) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ALTER COLUMN [Depositado] bit Not NULL"

        ' Each drop looks in sys.objects for a default constraint (type 'D') with that exact name,
        ' so a database lacking it skips the drop; the new defaults below use double-underscore
        ' names that differ from every name dropped here.
        strSQLs(57) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__Debit__41055EDB' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP Constraint DF__PAGAMENTO__Debit__41055EDB"
        strSQLs(58) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__ENCCO__41F98314' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF__PAGAMENTO__ENCCO__41F98314"
        strSQLs(59) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_Cheque' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_Cheque"

        strSQLs(60) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_Depositado' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_Depositado"
        strSQLs(61) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_DescPercent' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_DescPercent"
        strSQLs(62) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_Letras' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_Letras"

        strSQLs(63) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_Numerario' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_Numerario"
        strSQLs(64) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_OPrinted' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_OPrinted"
        strSQLs(65) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_Transferencia' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_Transferencia"

        strSQLs(66) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_ExportCont' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_ExportCont"
        strSQLs(67) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_PgPConta' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_PgPConta"
        strSQLs(68) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_Multibanco' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_Multibanco"

        strSQLs(69) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__Desco__3B4C8585' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF__PAGAMENTO__Desco__3B4C8585"
        strSQLs(70) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_NaoReconciliado' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_NaoReconciliado"
        strSQLs(71) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_Credito' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_Credito"
        strSQLs(72) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_CreditoAnterior' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_CreditoAnterior"
        strSQLs(73) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_VAtribuido' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_VAtribuido"
        strSQLs(74) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_CLI_CB_Valor_Pagamento' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF_PAGAMENTO_AUTO_CLI_CB_Valor_Pagamento"
        strSQLs(75) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__Grand__3F1D1669' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_CLI_CB] DROP DF__PAGAMENTO__Grand__3F1D1669"

        ' Gives each flag column a default of 0, so inserts that omit a flag store 0 instead of
        ' violating the NOT NULL rule set above.
        strSQLs(76) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__Cheque Default 0 For [Cheque]"
        strSQLs(77) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__Numerario Default 0 For [Numerario]"
        strSQLs(78) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__Transferencia Default 0 For [Transferencia]"
        strSQLs(79) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__Letras Default 0 For [Letras]"
        strSQLs(80) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__OPrinted Default 0 For [OPrinted]"
        strSQLs(81) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__Debito Default 0 For [Debito]"
        strSQLs(82) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__ENCCONTAS Default 0 For [ENCCONTAS]"
        strSQLs(83) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__DescPercent Default 0 For [DescPercent]"
        strSQLs(84) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__PgPConta Default 0 For [PgPConta]"
        strSQLs(85) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__ExportCont Default 0 For [ExportCont]"
        strSQLs(86) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__Depositado Default 0 For [Depositado]"
        strSQLs(87) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_CLI_CB__Multibanco Default 0 For [Multibanco]"

        'create indexes and constraints
        strSQLs(88) = "CREATE Index IX_PAGAMENTO_AUTO_CLI_CB__Cod_Cliente On [dbo].[PAGAMENTO_AUTO_CLI_CB] ([Cod_Cliente])"
        strSQLs(89) = "CREATE Index IX_PAGAMENTO_AUTO_CLI_CB__Nome_Cliente On [dbo].[PAGAMENTO_AUTO_CLI_CB] ([Nome_Cliente])"
        strSQLs(90) = "CREATE Index IX_PAGAMENTO_AUTO_CLI_CB__Data_Emissao On [dbo].[PAGAMENTO_AUTO_CLI_CB] ([Data_Emissao])"

        strSQLs(91) = "CREATE Index IX_PAGAMENTO_AUTO_CLI_CB__Valor_Pagamento On [dbo].[PAGAMENTO_AUTO_CLI_CB] ([Valor_Pagamento])"
        strSQLs(92) = "CREATE Index IX_PAGAMENTO_AUTO_CLI_CB__Desconto On [dbo].[PAGAMENTO_AUTO_CLI_CB] ([Desconto])"
        strSQLs(93) = "CREATE Index IX_PAGAMENTO_AUTO_CLI_CB__GrandTotal On [dbo].[PAGAMENTO_AUTO_CLI_CB] ([GrandTotal])"

        ' CREATE TRIGGER must be the only statement in its batch, which holds because each array
        ' entry runs as a separate command. UPDATE([Cod_Cliente]) is true for every INSERT and for
        ' updates that set Cod_Cliente; the trigger then fills NULL OPrinted, Documentos, Criado
        ' and NaoReconciliado and recomputes ClienteId from Clientes, for newly inserted rows that
        ' have a code and for every updated row, matching rows through Codigo_Auto.
        strSQLs(94) = "CREATE TRIGGER [dbo].[FK_PAGAMENTO_AUTO_CLI_CB__CLIENTES__UCOMPATIBILITY]" & vbNewLine &
            "On  [dbo].[PAGAMENTO_AUTO_CLI_CB]" & vbNewLine &
            "AFTER Insert, Update" & vbNewLine &
            "As" & vbNewLine &
            "BEGIN" & vbNewLine &
            vbTab & "Set NOCOUNT On;" & vbNewLine &
            "    If Update([Cod_Cliente])" & vbNewLine &
            "                    BEGIN" & vbNewLine &
            "                    Update  [dbo].[PAGAMENTO_AUTO_CLI_CB]" & vbNewLine &
            "        Set " & vbNewLine &
            "           [OPrinted]=ISNULL(i.[OPrinted],0), " & vbNewLine &
            "           [Documentos]=ISNULL(i.[Documentos],'UNKNOWN'), " & vbNewLine &
            "           [Criado]=ISNULL(i.[Criado],'UNKNOWN'), " & vbNewLine &
            "           [NaoReconciliado]=ISNULL(i.[NaoReconciliado],0), " & vbNewLine &
            "           [ClienteId]=(Select [Codigo] FROM [dbo].[Clientes] WHERE [Codigo_Manual] = i.[Cod_Cliente])" & vbNewLine &
            "        From inserted i" & vbNewLine &
            "        INNER Join [dbo].[PAGAMENTO_AUTO_CLI_CB] t On i.[Codigo_Auto]=t.[Codigo_Auto]" & vbNewLine &
            "        Left Join deleted d On i.[Codigo_Auto]=d.[Codigo_Auto]" & vbNewLine &
            "        WHERE   d.[Codigo_Auto] Is NULL And i.[Cod_Cliente] Is Not NULL --Row was inserted" & vbNewLine &
            "        Or      d.[Codigo_Auto] Is Not NULL -- Row was updated" & vbNewLine &
            "    End" & vbNewLine &
            "End"

        'table PAGAMENTO_AUTO_FORN_CB
        strSQLs(95) = "IF NOT EXISTS(SELECT * From sys.columns Where object_id = OBJECT_ID(N'[dbo].[PAGAMENTO_AUTO_FORN_CB]') And name = 'Multibanco') ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD [Multibanco] [bit]"
        strSQLs(96) = "Update [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Multibanco] = 0 WHERE [Multibanco] IS NULL"
        strSQLs(97) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Multibanco] [bit] Not NULL"
        strSQLs(98) = "IF NOT EXISTS(SELECT * From sys.columns Where object_id = OBJECT_ID(N'[dbo].[PAGAMENTO_AUTO_FORN_CB]') And name = 'Literal') ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD [Literal] [varchar](50)"
        strSQLs(99) = "Update [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Literal] = (SELECT" & vbNewLine &
            "   CASE" & vbNewLine &
            "       WHEN [Cheque] = 1 THEN 'Cheque'" & vbNewLine &
            "       WHEN [Numerario] = 1 THEN 'Numerário'" & vbNewLine &
            "       WHEN [Transferencia] = 1 THEN 'Transferencia'" & vbNewLine &
            "       WHEN [Letras] = 1 THEN 'Letras'" & vbNewLine &
            "       WHEN [ENCCONTAS] = 1 THEN 'Encontro de Contas'" & vbNewLine &
            "       WHEN [PgPConta] = 1 THEN 'Pagamento p / Conta'" & vbNewLine &
            "       WHEN [Multibanco] = 1 THEN 'Multibanco'" & vbNewLine &
            "       WHEN [Debito] = 1 THEN 'Débito em Conta'" & vbNewLine &
            "       Else NULL" & vbNewLine &
            "   END)" & vbNewLine &
            "From [PAGAMENTO_AUTO_FORN_CB] WHERE [Literal] IS NULL"
        ' FornecedorId is filled from Fornecedores.Codigo_Manual as ClienteId was; unmatched codes
        ' leave NULL and duplicate Codigo_Manual values make the subquery fail.
        strSQLs(100) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD [FornecedorId] [bigint]"
        strSQLs(101) = "Update [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [FornecedorId] = (SELECT [Codigo] FROM [dbo].[Fornecedores] WHERE [Codigo_Manual] = [Cod_Fornecedor])"
        strSQLs(102) = "CREATE Index IX_PAGAMENTO_AUTO_FORN_CB__FornecedorId ON [dbo].[PAGAMENTO_AUTO_FORN_CB] ([FornecedorId])"
        strSQLs(103) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT FK_PAGAMENTO_AUTO_FORN_CB__FORNECEDORES FOREIGN KEY ([FornecedorId]) REFERENCES Fornecedores([Codigo])"

        'force pk in origin table
        strSQLs(104) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD [DevError] [varchar](255)"
        strSQLs(105) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD [DevVersion] [varchar](32)"
        strSQLs(106) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Codigo] [varchar](20) Not NULL"
        strSQLs(107) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD Constraint UK_PAGAMENTO_AUTO_FORN_CB__Codigo UNIQUE ([Codigo])"

        'data quality fix
        strSQLs(108) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [DevError] = ISNULL([DevError],'') + 'Valor_Pagamento' + '(0);' WHERE [Valor_Pagamento] = 0"
        strSQLs(109) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [DevError] = ISNULL([DevError],'') + 'GrandTotal' + '(0);' WHERE [GrandTotal] = 0"

        ' Placeholders here let the NOT NULL changes further down succeed; Nome_Fornecedor again
        ' receives the text 'NULL'.
        strSQLs(110) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Cod_Fornecedor] = 'Unknown', [DevError] = ISNULL([DevError],'') + 'Cod_Fornecedor' + '(NULL);' WHERE [Cod_Fornecedor] IS NULL"
        strSQLs(111) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Data_Emissao] = CONVERT(Datetime, '1900-01-01 00:00:00', 105), [DevError] = ISNULL([DevError],'') + 'Data_Emissao' + '(NULL);' WHERE [Data_Emissao] IS NULL"
        strSQLs(112) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Nome_Fornecedor] = 'NULL', [DevError] = ISNULL([DevError],'') + 'Nome_Fornecedor' + '(NULL);' WHERE [Nome_Fornecedor] IS NULL"
        strSQLs(113) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Valor_Pagamento] = 0, [DevError] = ISNULL([DevError],'') + 'Valor_Pagamento' + '(NULL);' WHERE [Valor_Pagamento] IS NULL"
        strSQLs(114) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Desconto] = 0, [DevError] = ISNULL([DevError],'') + 'Desconto' + '(NULL);' WHERE [Desconto] IS NULL"
        strSQLs(115) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [GrandTotal] = 0, [DevError] = ISNULL([DevError],'') + 'GrandTotal' + '(NULL);' WHERE [GrandTotal] IS NULL"

        strSQLs(116) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Credito] = 0, [DevError] = ISNULL([DevError],'') + 'Credito' + '(NULL);' WHERE [Credito] IS NULL"
        strSQLs(117) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [CreditoAnterior] = 0, [DevError] = ISNULL([DevError],'') + 'CreditoAnterior' + '(NULL);' WHERE [CreditoAnterior] IS NULL"
        strSQLs(118) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [VAtribuido] = 0, [DevError] = ISNULL([DevError],'') + 'VAtribuido' + '(NULL);' WHERE [VAtribuido] IS NULL"
        strSQLs(119) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Documentos] = 'Unknown', [DevError] = ISNULL([DevError],'') + 'Documentos' + '(NULL);' WHERE [Documentos] IS NULL"
        strSQLs(120) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Criado] = 'Unknown', [DevError] = ISNULL([DevError],'') + 'Criado' + '(NULL);' WHERE [Criado] IS NULL"
        strSQLs(121) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [NaoReconciliado] = 0, [DevError] = ISNULL([DevError],'') + 'NaoReconciliado' + '(NULL);' WHERE [NaoReconciliado] IS NULL"

        strSQLs(122) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Cheque] = 0, [DevError] = ISNULL([DevError],'') + 'Cheque' + '(NULL);' WHERE [Cheque] IS NULL"
        strSQLs(123) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Numerario] = 0, [DevError] = ISNULL([DevError],'') + 'Numerario' + '(NULL);' WHERE [Numerario] IS NULL"
        strSQLs(124) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Transferencia] = 0, [DevError] = ISNULL([DevError],'') + 'Transferencia' + '(NULL);' WHERE [Transferencia] IS NULL"
        strSQLs(125) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Letras] = 0, [DevError] = ISNULL([DevError],'') + 'Letras' + '(NULL);' WHERE [Letras] IS NULL"

        strSQLs(126) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [OPrinted] = 0, [DevError] = ISNULL([DevError],'') + 'OPrinted' + '(NULL);' WHERE [OPrinted] IS NULL"
        strSQLs(127) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [Debito] = 0, [DevError] = ISNULL([DevError],'') + 'Debito' + '(NULL);' WHERE [Debito] IS NULL"
        strSQLs(128) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [ENCCONTAS] = 0, [DevError] = ISNULL([DevError],'') + 'ENCCONTAS' + '(NULL);' WHERE [ENCCONTAS] IS NULL"
        strSQLs(129) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [DescPercent] = 0, [DevError] = ISNULL([DevError],'') + 'DescPercent' + '(NULL);' WHERE [DescPercent] IS NULL"

        strSQLs(130) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [PgPConta] = 0, [DevError] = ISNULL([DevError],'') + 'PgPConta' + '(NULL);' WHERE [PgPConta] IS NULL"
        strSQLs(131) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_CB] SET [ExportCont] = 0, [DevError] = ISNULL([DevError],'') + 'ExportCont' + '(NULL);' WHERE [ExportCont] IS NULL"

        'update data type and nullable properties
        strSQLs(132) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Cod_Fornecedor] [varchar](10) Not NULL"
        strSQLs(133) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Data_Emissao] [smalldatetime] Not NULL"
        strSQLs(134) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Nome_Fornecedor] [varchar](100) Not NULL"

        strSQLs(135) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Valor_Pagamento] [decimal](18, 3) Not NULL"
        strSQLs(136) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Desconto] [decimal](18, 3) Not NULL"
        strSQLs(137) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [GrandTotal] [decimal](18, 3) Not NULL"

        strSQLs(138) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Credito] [decimal](18, 3) Not NULL"
        strSQLs(139) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [CreditoAnterior] [decimal](18, 3) Not NULL"
        strSQLs(140) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [VAtribuido] [decimal](18, 3) Not NULL"

        strSQLs(141) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Cheque] bit Not NULL"
        strSQLs(142) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Numerario] bit Not NULL"
        strSQLs(143) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Transferencia] bit Not NULL"
        strSQLs(144) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Letras] bit Not NULL"

        strSQLs(145) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [Debito] bit Not NULL"
        strSQLs(146) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [ENCCONTAS] bit Not NULL"
        strSQLs(147) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [DescPercent] bit Not NULL"
        strSQLs(148) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [PgPConta] bit Not NULL"

        strSQLs(149) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ALTER COLUMN [ExportCont] bit Not NULL"

        ' Default-constraint names on the supplier table differ from the client table's, so each
        ' is dropped by its own guarded statement.
        strSQLs(150) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__Debit__42EDA74D' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP Constraint DF__PAGAMENTO__Debit__42EDA74D"
        strSQLs(151) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__ENCCO__43E1CB86' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF__PAGAMENTO__ENCCO__43E1CB86"
        strSQLs(152) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__Chequ__4A58F394' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF__PAGAMENTO__Chequ__4A58F394"
        strSQLs(153) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_FORN_CB_DescPercent' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF_PAGAMENTO_AUTO_FORN_CB_DescPercent"
        strSQLs(154) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__Letra__4D35603F' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF__PAGAMENTO__Letra__4D35603F"
        strSQLs(155) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__Numer__4B4D17CD' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF__PAGAMENTO__Numer__4B4D17CD"
        strSQLs(156) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__OPrin__4E298478' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF__PAGAMENTO__OPrin__4E298478"
        strSQLs(157) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__Trans__4C413C06' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF__PAGAMENTO__Trans__4C413C06"
        strSQLs(158) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_FORN_CB_ExportCont' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF_PAGAMENTO_AUTO_FORN_CB_ExportCont"
        strSQLs(159) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_FORN_CB_PgPConta' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF_PAGAMENTO_AUTO_FORN_CB_PgPConta"
        strSQLs(160) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_FORN_CB_Multibanco' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF_PAGAMENTO_AUTO_FORN_CB_Multibanco"
        strSQLs(161) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__Desco__3C40A9BE' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF__PAGAMENTO__Desco__3C40A9BE"
        strSQLs(162) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_FORN_CB_NaoReconciliado' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF_PAGAMENTO_AUTO_FORN_CB_NaoReconciliado"
        strSQLs(163) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_FORN_CB_Credito' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF_PAGAMENTO_AUTO_FORN_CB_Credito"
        strSQLs(164) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_FORN_CB_CreditoAnterior' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF_PAGAMENTO_AUTO_FORN_CB_CreditoAnterior"
        strSQLs(165) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_FORN_CB_VAtribuido' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF_PAGAMENTO_AUTO_FORN_CB_VAtribuido"
        strSQLs(166) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF_PAGAMENTO_AUTO_FORN_CB_Valor_Pagamento' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF_PAGAMENTO_AUTO_FORN_CB_Valor_Pagamento"
        strSQLs(167) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__Grand__40113AA2' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_CB] DROP DF__PAGAMENTO__Grand__40113AA2"

        ' New supplier defaults follow the same double-underscore naming as the client defaults,
        ' so they never collide with the names dropped just above.
        strSQLs(168) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_FORN_CB__Cheque Default 0 For [Cheque]"
        strSQLs(169) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_FORN_CB__Numerario Default 0 For [Numerario]"
        strSQLs(170) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_FORN_CB__Transferencia Default 0 For [Transferencia]"
        strSQLs(171) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_FORN_CB__Letras Default 0 For [Letras]"

        strSQLs(172) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_FORN_CB__OPrinted Default 0 For [OPrinted]"
        strSQLs(173) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_FORN_CB__Debito Default 0 For [Debito]"
        strSQLs(174) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_FORN_CB__ENCCONTAS Default 0 For [ENCCONTAS]"
        strSQLs(175) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_FORN_CB__DescPercent Default 0 For [DescPercent]"

        strSQLs(176) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_FORN_CB__PgPConta Default 0 For [PgPConta]"
        strSQLs(177) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_FORN_CB__ExportCont Default 0 For [ExportCont]"

        strSQLs(178) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] ADD CONSTRAINT DF_PAGAMENTO_AUTO_FORN_CB__Multibanco Default 0 For [Multibanco]"

        'create indexes and constraints
        strSQLs(179) = "CREATE Index IX_PAGAMENTO_AUTO_FORN_CB__Cod_Fornecedor On [dbo].[PAGAMENTO_AUTO_FORN_CB] ([Cod_Fornecedor])"
        strSQLs(180) = "CREATE Index IX_PAGAMENTO_AUTO_FORN_CB__Nome_Fornecedor On [dbo].[PAGAMENTO_AUTO_FORN_CB] ([Nome_Fornecedor])"
        strSQLs(181) = "CREATE Index IX_PAGAMENTO_AUTO_FORN_CB__Data_Emissao On [dbo].[PAGAMENTO_AUTO_FORN_CB] ([Data_Emissao])"

        strSQLs(182) = "CREATE Index IX_PAGAMENTO_AUTO_FORN_CB__Valor_Pagamento On [dbo].[PAGAMENTO_AUTO_FORN_CB] ([Valor_Pagamento])"
        strSQLs(183) = "CREATE Index IX_PAGAMENTO_AUTO_FORN_CB__Desconto On [dbo].[PAGAMENTO_AUTO_FORN_CB] ([Desconto])"
        strSQLs(184) = "CREATE Index IX_PAGAMENTO_AUTO_FORN_CB__GrandTotal On [dbo].[PAGAMENTO_AUTO_FORN_CB] ([GrandTotal])"

        ' Same trigger shape as on the client table: on insert, or on update of Cod_Fornecedor,
        ' NULL bookkeeping columns are filled and FornecedorId is recomputed from Fornecedores,
        ' joined through Codigo_Auto.
        strSQLs(185) = "CREATE TRIGGER [dbo].[FK_PAGAMENTO_AUTO_FORN_CB__FORNECEDORESS__UCOMPATIBILITY]" & vbNewLine &
            "On  [dbo].[PAGAMENTO_AUTO_FORN_CB]" & vbNewLine &
            "AFTER Insert, Update" & vbNewLine &
            "As" & vbNewLine &
            "BEGIN" & vbNewLine &
            vbTab & "Set NOCOUNT On;" & vbNewLine &
            "    If Update([Cod_Fornecedor])" & vbNewLine &
            "                    BEGIN" & vbNewLine &
            "                    Update  [dbo].[PAGAMENTO_AUTO_FORN_CB]" & vbNewLine &
            "        Set " & vbNewLine &
            "           [OPrinted]=ISNULL(i.[OPrinted],0), " & vbNewLine &
            "           [Documentos]=ISNULL(i.[Documentos],'UNKNOWN'), " & vbNewLine &
            "           [Criado]=ISNULL(i.[Criado],'UNKNOWN'), " & vbNewLine &
            "           [NaoReconciliado]=ISNULL(i.[NaoReconciliado],0), " & vbNewLine &
            "           [FornecedorId]=(Select [Codigo] FROM [dbo].[Fornecedores] WHERE [Codigo_Manual] = i.[Cod_Fornecedor])" & vbNewLine &
            "        From inserted i" & vbNewLine &
            "        INNER Join [dbo].[PAGAMENTO_AUTO_FORN_CB] t On i.[Codigo_Auto]=t.[Codigo_Auto]" & vbNewLine &
            "        Left Join deleted d On i.[Codigo_Auto]=d.[Codigo_Auto]" & vbNewLine &
            "        WHERE   d.[Codigo_Auto] Is NULL And i.[Cod_Fornecedor] Is Not NULL --Row was inserted" & vbNewLine &
            "        Or      d.[Codigo_Auto] Is Not NULL -- Row was updated" & vbNewLine &
            "    End" & vbNewLine &
            "End"

        'table PAGAMENTO_AUTO_CLI_LN
        '   alter PK column definition
        strSQLs(186) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_LN] ALTER COLUMN [Codigo] [bigint] Not NULL"
        strSQLs(187) = "CREATE Index IX_PAGAMENTO_AUTO_CLI_CB__Codigo ON [dbo].[PAGAMENTO_AUTO_CLI_LN] ([Codigo])"

        strSQLs(188) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_LN] ADD [DevError] [varchar](255)"
        strSQLs(189) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_LN] ADD [DevVersion] [varchar](32)"

        ' Only Valor_Recibo is tagged for zero, and that check runs before its NULL fill; the
        ' remaining steps replace NULLs with placeholders.
        strSQLs(190) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_LN] SET [DevError] = ISNULL([DevError],'') + 'Valor_Recibo' + '(0);' WHERE [Valor_Recibo] = 0"
        strSQLs(191) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_LN] SET [Cod_Recibo] = 'Unknown', [DevError] = ISNULL([DevError],'') + 'Cod_Recibo' + '(NULL);' WHERE [Cod_Recibo] IS NULL"
        strSQLs(192) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_LN] SET [Valor_Recibo] = 0, [DevError] = ISNULL([DevError],'') + 'Valor_Recibo' + '(NULL);' WHERE [Valor_Recibo] IS NULL"
        strSQLs(193) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_LN] SET [Data_Pagamento] = CONVERT(Datetime, '1900-01-01 00:00:00', 105), [DevError] = ISNULL([DevError],'') + 'Data_Pagamento' + '(NULL);' WHERE [Data_Pagamento] IS NULL"
        strSQLs(194) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_LN] SET [VDesconto] = 0, [DevError] = ISNULL([DevError],'') + 'VDesconto' + '(NULL);' WHERE [VDesconto] IS NULL"
        strSQLs(195) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_LN] SET [VPago] = 0, [DevError] = ISNULL([DevError],'') + 'VPago' + '(NULL);' WHERE [VPago] IS NULL"
        strSQLs(196) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_LN] SET [VPendente] = 0, [DevError] = ISNULL([DevError],'') + 'VPendente' + '(NULL);' WHERE [VPendente] IS NULL"
        strSQLs(197) = "UPDATE [dbo].[PAGAMENTO_AUTO_CLI_LN] SET [VRemanescente] = 0, [DevError] = ISNULL([DevError],'') + 'VRemanescente' + '(NULL);' WHERE [VRemanescente] IS NULL"

        ' Cod_Recibo becomes varchar(20), so a longer existing value makes this statement fail.
        strSQLs(198) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_LN] ALTER COLUMN [Cod_Recibo] [varchar](20) Not NULL"
        strSQLs(199) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_LN] ALTER COLUMN [Valor_Recibo] [decimal](18, 3) Not NULL"
        strSQLs(200) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_LN] ALTER COLUMN [Data_Pagamento] [smalldatetime] Not NULL"
        strSQLs(201) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_LN] ALTER COLUMN [VDesconto] [decimal](18, 3) Not NULL"
        strSQLs(202) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_LN] ALTER COLUMN [VPago] [decimal](18, 3) Not NULL"
        strSQLs(203) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_LN] ALTER COLUMN [VPendente] [decimal](18, 3) Not NULL"
        strSQLs(204) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_CLI_LN] ALTER COLUMN [VRemanescente] [decimal](18, 3) Not NULL"

        'table PAGAMENTO_AUTO_FORN_LN
        strSQLs(205) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_LN] ALTER COLUMN [Codigo] [bigint] Not NULL"
        strSQLs(206) = "CREATE Index IX_PAGAMENTO_AUTO_FORN_CB__Codigo ON [dbo].[PAGAMENTO_AUTO_FORN_LN] ([Codigo])"

        strSQLs(207) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_LN] ADD [DevError] [varchar](255)"
        strSQLs(208) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_LN] ADD [DevVersion] [varchar](32)"

        strSQLs(209) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_LN] SET [DevError] = ISNULL([DevError],'') + 'Valor_Recibo' + '(0);' WHERE [Valor_Recibo] = 0"
        strSQLs(210) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_LN] SET [Cod_Recibo] = 'Unknown', [DevError] = ISNULL([DevError],'') + 'Cod_Recibo' + '(NULL);' WHERE [Cod_Recibo] IS NULL"
        strSQLs(211) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_LN] SET [Valor_Recibo] = 0, [DevError] = ISNULL([DevError],'') + 'Valor_Recibo' + '(NULL);' WHERE [Valor_Recibo] IS NULL"
        strSQLs(212) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_LN] SET [Data_Pagamento] = CONVERT(Datetime, '1900-01-01 00:00:00', 105), [DevError] = ISNULL([DevError],'') + 'Data_Pagamento' + '(NULL);' WHERE [Data_Pagamento] IS NULL"
        strSQLs(213) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_LN] SET [VDesconto] = 0, [DevError] = ISNULL([DevError],'') + 'VDesconto' + '(NULL);' WHERE [VDesconto] IS NULL"
        strSQLs(214) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_LN] SET [VPago] = 0, [DevError] = ISNULL([DevError],'') + 'VPago' + '(NULL);' WHERE [VPago] IS NULL"
        strSQLs(215) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_LN] SET [VPendente] = 0, [DevError] = ISNULL([DevError],'') + 'VPendente' + '(NULL);' WHERE [VPendente] IS NULL"
        strSQLs(216) = "UPDATE [dbo].[PAGAMENTO_AUTO_FORN_LN] SET [VRemanescente] = 0, [DevError] = ISNULL([DevError],'') + 'VRemanescente' + '(NULL);' WHERE [VRemanescente] IS NULL"

        strSQLs(217) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_LN] ALTER COLUMN [Cod_Recibo] [varchar](20) Not NULL"
        strSQLs(218) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_LN] ALTER COLUMN [Valor_Recibo] [decimal](18, 3) Not NULL"
        strSQLs(219) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_LN] ALTER COLUMN [Data_Pagamento] [smalldatetime] Not NULL"
        strSQLs(220) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_LN] ALTER COLUMN [VDesconto] [decimal](18, 3) Not NULL"
        strSQLs(221) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_LN] ALTER COLUMN [VPago] [decimal](18, 3) Not NULL"
        strSQLs(222) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_LN] ALTER COLUMN [VPendente] [decimal](18, 3) Not NULL"
        strSQLs(223) = "ALTER TABLE [dbo].[PAGAMENTO_AUTO_FORN_LN] ALTER COLUMN [VRemanescente] [decimal](18, 3) Not NULL"

        ' Guarded drop of one default on the supplier line table; no replacement default is added
        ' for that column.
        strSQLs(224) = "If EXISTS(SELECT name FROM sys.objects WHERE name = 'DF__PAGAMENTO__Valor__51FA155C' And Type = 'D') ALTER TABLE [PAGAMENTO_AUTO_FORN_LN] DROP Constraint DF__PAGAMENTO__Valor__51FA155C"

        ' Foreign keys referencing TIPO_MOEDA must go before its primary key can be dropped, and
        ' the key must go before its Codigo column can be altered. These drops have no existence
        ' guard, so a missing constraint name fails the statement and rolls back the whole run.
        strSQLs(225) = "ALTER TABLE [Clientes] DROP Constraint [FK__CLIENTES__Moeda__2F10007B]"
        strSQLs(226) = "ALTER TABLE [FORNECEDORES] DROP Constraint [FK__FORNECEDO__Moeda__3E52440B]"
        strSQLs(227) = "ALTER TABLE [TIPO_MOEDA] DROP Constraint [PK__TIPO_MOEDA__2D27B809]"

        ' Referencing columns and the key change to char(3) together so the recreated foreign keys
        ' join columns of the same type; Moeda stays nullable.
        strSQLs(228) = "ALTER TABLE [dbo].[Clientes] ALTER COLUMN [Moeda] [char](3) NULL"
        strSQLs(229) = "ALTER TABLE [dbo].[Fornecedores] ALTER COLUMN [Moeda] [char](3) NULL"
        strSQLs(230) = "ALTER TABLE [dbo].[TIPO_MOEDA] ALTER COLUMN [Codigo] [char](3) Not NULL"

        ' Recreates the primary key under its earlier name; it fails if Codigo holds duplicates
        ' after the type change.
        strSQLs(231) = "ALTER TABLE [dbo].[TIPO_MOEDA] ADD  CONSTRAINT [PK__TIPO_MOEDA__2D27B809] PRIMARY KEY CLUSTERED" & vbNewLine &
                                "(" & vbNewLine &
                                "   [Codigo] Asc" & vbNewLine &
                                ")With (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = On, ALLOW_PAGE_LOCKS = On) On [PRIMARY]"
        ' WITH NOCHECK adds the key without validating existing Moeda values; the CHECK CONSTRAINT
        ' step that follows enables it for later inserts and updates without revalidating old
        ' rows.
        strSQLs(232) = "ALTER TABLE [dbo].[CLIENTES]  WITH NOCHECK ADD  CONSTRAINT [FK__CLIENTES__Moeda__2F10007B] FOREIGN KEY([Moeda]) REFERENCES [dbo].[TIPO_MOEDA] ([Codigo])"
        strSQLs(233) = "ALTER TABLE [dbo].[CLIENTES] CHECK CONSTRAINT [FK__CLIENTES__Moeda__2F10007B]"
        strSQLs(234) = "ALTER TABLE [dbo].[FORNECEDORES]  WITH NOCHECK ADD  CONSTRAINT [FK__FORNECEDO__Moeda__3E52440B] FOREIGN KEY([Moeda]) REFERENCES [dbo].[TIPO_MOEDA] ([Codigo])"
        strSQLs(235) = "ALTER TABLE [dbo].[FORNECEDORES] CHECK CONSTRAINT [FK__FORNECEDO__Moeda__3E52440B]"

        'fix zona_cliente type definition
        strSQLs(236) = "ALTER TABLE [Clientes] DROP Constraint [FK__CLIENTES__Zona_C__300424B4]"
        strSQLs(237) = "ALTER TABLE [ZONAS] DROP Constraint [PK__ZONAS__0BC6C43E]"

        ' smallint holds -32768 to 32767, so an existing zone code such as 40000 makes this change
        ' fail and rolls back the run.
        strSQLs(238) = "ALTER TABLE [dbo].[Clientes] ALTER COLUMN [Zona_Cliente] [smallint] NULL"
        strSQLs(239) = "ALTER TABLE [dbo].[ZONAS] ALTER COLUMN [Codigo] [smallint] Not NULL"

        strSQLs(240) = "ALTER TABLE [dbo].[ZONAS] ADD  CONSTRAINT [PK__ZONAS__0BC6C43E] PRIMARY KEY CLUSTERED" & vbNewLine &
                                "(" & vbNewLine &
                                "   [Codigo] Asc" & vbNewLine &
                                ")With (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = On, ALLOW_PAGE_LOCKS = On) On [PRIMARY]"
        strSQLs(241) = "ALTER TABLE [dbo].[CLIENTES]  With NOCHECK ADD  CONSTRAINT [FK__CLIENTES__Zona_C__300424B4] FOREIGN KEY([Zona_Cliente]) REFERENCES [dbo].[ZONAS] ([Codigo])"
        strSQLs(242) = "ALTER TABLE [dbo].[CLIENTES] CHECK CONSTRAINT [FK__CLIENTES__Zona_C__300424B4]"

        'fix grupo_cliente_type definition
        strSQLs(243) = "ALTER TABLE [Clientes] DROP Constraint [FK__CLIENTES__Grupo___30F848ED]"
        strSQLs(244) = "ALTER TABLE [Funcionarios] DROP Constraint [FK__FUNCIONAR__Grupo__398D8EEE]"
        strSQLs(245) = "ALTER TABLE [Grupos_Clientes] DROP Constraint [PK__GRUPOS_CLIENTES__7C8480AE]"

        ' Both referencing columns and the key move to smallint so the recreated foreign keys
        ' compare equal types.
        strSQLs(246) = "ALTER TABLE [dbo].[Clientes] ALTER COLUMN [Grupo_Clientes] [smallint] NULL"
        strSQLs(247) = "ALTER TABLE [dbo].[Funcionarios] ALTER COLUMN [Grupo_Clientes] [smallint] NULL"
        strSQLs(248) = "ALTER TABLE [dbo].[Grupos_Clientes] ALTER COLUMN [Codigo] [smallint] Not NULL"

        strSQLs(249) = "ALTER TABLE [dbo].[GRUPOS_CLIENTES] ADD  CONSTRAINT [PK__GRUPOS_CLIENTES__7C8480AE] PRIMARY KEY CLUSTERED" & vbNewLine &
                                "(" & vbNewLine &
                                "   [Codigo] Asc" & vbNewLine &
                                ")With (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = On, ALLOW_PAGE_LOCKS = On) On [PRIMARY]"
        strSQLs(250) = "ALTER TABLE [dbo].[CLIENTES]  With NOCHECK ADD  CONSTRAINT [FK__CLIENTES__Grupo___30F848ED] FOREIGN KEY([Grupo_Clientes]) REFERENCES [dbo].[GRUPOS_CLIENTES] ([Codigo])"
        strSQLs(251) = "ALTER TABLE [dbo].[CLIENTES] CHECK CONSTRAINT [FK__CLIENTES__Grupo___30F848ED]"
        strSQLs(252) = "ALTER TABLE [dbo].[FUNCIONARIOS]  WITH NOCHECK ADD  CONSTRAINT [FK__FUNCIONAR__Grupo__398D8EEE] FOREIGN KEY([Grupo_Clientes]) REFERENCES [dbo].[GRUPOS_CLIENTES]([Codigo])"
        strSQLs(253) = "ALTER TABLE [dbo].[FUNCIONARIOS] CHECK CONSTRAINT [FK__FUNCIONAR__Grupo__398D8EEE]"

        'fix isencoes_iva type definition
        strSQLs(254) = "ALTER TABLE [ISENCOES_IVA] DROP Constraint [PK_ISENCOES_IVA]"
        strSQLs(255) = "ALTER TABLE [dbo].[ISENCOES_IVA] ALTER COLUMN [ID] [tinyint] Not NULL"
        strSQLs(256) = "ALTER TABLE [dbo].[ISENCOES_IVA] ADD  CONSTRAINT [PK_ISENCOES_IVA] PRIMARY KEY CLUSTERED" & vbNewLine &
                                "(" & vbNewLine &
                                "   [ID] Asc" & vbNewLine &
                                ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]"

        'cleanup
        strSQLs(257) = "DELETE TBPRECOS_LN WHERE [Id_CB] IS NULL"
        strSQLs(258) = "ALTER TABLE [dbo].[TBPRECOS_LN] DROP CONSTRAINT [FK_TBPRECOS_LN_TBPRECOS_CB]"
        strSQLs(259) = "ALTER TABLE [dbo].[TBPRECOS_CB] DROP CONSTRAINT [PK_TBPRECOS_CB]"
        strSQLs(260) = "ALTER TABLE [dbo].[TBPRECOS_CB] ALTER COLUMN [ID] [smallint] Not NULL"
        strSQLs(261) = "ALTER TABLE [dbo].[TBPRECOS_LN] ALTER COLUMN [Id_CB] [smallint] Not NULL"
        strSQLs(262) = "ALTER TABLE [dbo].[TBPRECOS_CB] ADD  CONSTRAINT [PK_TBPRECOS_CB] PRIMARY KEY CLUSTERED" & vbNewLine &
                                "(" & vbNewLine &
                                "   [ID] Asc" & vbNewLine &
                                ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]"
        ' WITH CHECK validates existing rows, so any line whose Id_CB matches no TBPRECOS_CB.ID
        ' fails the statement and rolls back the run.
        strSQLs(263) = "ALTER TABLE [dbo].[TBPRECOS_LN]  WITH CHECK ADD  CONSTRAINT [FK_TBPRECOS_LN_TBPRECOS_CB] FOREIGN KEY([Id_CB]) REFERENCES [dbo].[TBPRECOS_CB] ([ID])"
        strSQLs(264) = "ALTER TABLE [dbo].[TBPRECOS_LN] CHECK CONSTRAINT [FK_TBPRECOS_LN_TBPRECOS_CB]"

        'fix cond_pagamentos type definition
        strSQLs(265) = "ALTER TABLE [dbo].[CLIENTES] DROP CONSTRAINT [FK__CLIENTES__Pagame__31EC6D26]"
        strSQLs(266) = "ALTER TABLE [dbo].[FORNECEDORES] DROP CONSTRAINT [FK__FORNECEDO__Pagam__3F466844]"
        strSQLs(267) = "ALTER TABLE [dbo].[COND_PAGAMENTO] DROP CONSTRAINT [PK__COND_PAGAMENTO__0F975522]"

        ' Pagamento becomes NOT NULL with no prior fill, so any client or supplier row with NULL
        ' Pagamento fails this step.
        strSQLs(268) = "ALTER TABLE [dbo].[CLIENTES] ALTER COLUMN [Pagamento] [smallint] Not NULL"
        strSQLs(269) = "ALTER TABLE [dbo].[FORNECEDORES] ALTER COLUMN [Pagamento] [smallint] Not NULL"
        strSQLs(270) = "ALTER TABLE [dbo].[COND_PAGAMENTO] ALTER COLUMN [Codigo] [smallint] Not NULL"

        strSQLs(271) = "ALTER TABLE [dbo].[COND_PAGAMENTO] ADD  CONSTRAINT [PK__COND_PAGAMENTO__0F975522] PRIMARY KEY CLUSTERED" & vbNewLine &
                                "(" & vbNewLine &
                                "   [Codigo] Asc" & vbNewLine &
                                ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, SORT_IN_TEMPDB = OFF, IGNORE_DUP_KEY = OFF, ONLINE = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]"
        strSQLs(272) = "ALTER TABLE [dbo].[CLIENTES]  WITH NOCHECK ADD  CONSTRAINT [FK__CLIENTES__Pagame__31EC6D26] FOREIGN KEY([Pagamento]) REFERENCES [dbo].[COND_PAGAMENTO] ([Codigo])"
        strSQLs(273) = "ALTER TABLE [dbo].[CLIENTES] CHECK CONSTRAINT [FK__CLIENTES__Pagame__31EC6D26]"
        strSQLs(274) = "ALTER TABLE [dbo].[FORNECEDORES]  WITH NOCHECK ADD  CONSTRAINT [FK__FORNECEDO__Pagam__3F466844] FOREIGN KEY([Pagamento]) REFERENCES [dbo].[COND_PAGAMENTO] ([Codigo])"
        strSQLs(275) = "ALTER TABLE [dbo].[FORNECEDORES] CHECK CONSTRAINT [FK__FORNECEDO__Pagam__3F466844]"

        'add entity reference to document
        strSQLs(276) = "ALTER TABLE [dbo].[DOCUMENTO_CB] ADD [EntityId] [int]"
        strSQLs(277) = "ALTER TABLE [dbo].[DOCUMENTO_CB] ADD CONSTRAINT FK_DOCUMENTO_CB__Entity FOREIGN KEY ([EntityId]) REFERENCES Entity([Id])"
        strSQLs(278) = "CREATE Index IX_DOCUMENTO_CB__EntityId ON [dbo].[DOCUMENTO_CB] ([EntityId])"

        ' The caller wraps each element, in this order, into one SqlCommand.
        Return strSQLs
    End Function
    ''' <summary>
    ''' For each registered batch whose version list contains My.Settings.Versao, checks the marker
    ''' column, asks the user, records the start, runs every command, records the end, and commits
    ''' everything once after the loop. Each failure rolls back dbTrans, closes and disposes dbConn
    ''' and throws a new Exception whose message carries the batch key, so a failed run leaves no
    ''' partial schema.
    ''' </summary>
    Private Sub DoUpdates(ByVal dbConn As SqlConnection, ByRef dbTrans As SqlTransaction)
        'start execution
        For Each item In _dicUpdateBatches
            ' Contains on a String array is the LINQ extension, an exact case-sensitive match: a
            ' Versao of "ino" does not match "INO".
            If _dicBatchVersions(item.Key).Contains(My.Settings.Versao) Then
                Dim hasUpdates As Boolean = False
                'check for updates
                Try
                    ' Element 0 is the column and element 1 the table; for 20161015 this asks
                    ' whether DOCUMENTO_CB has EntityId, and True means the batch needs nothing.
                    hasUpdates = IsUpdated(_dicBatchChecks(item.Key)(0), _dicBatchChecks(item.Key)(1), dbConn, dbTrans)
                Catch ex As Exception
                    Try
                        ' Rollback errors are swallowed here so the original message reaches the
                        ' caller; Close and Dispose still run through the nested Finally blocks.
                        dbTrans.Rollback()
                    Catch
                    Finally
                        Try
                            dbConn.Close()
                        Catch
                        Finally
                            dbConn.Dispose()
                        End Try
                    End Try
                    ' The message keeps the batch key and the inner exception text but not the
                    ' inner exception object.
                    Throw New Exception("erros na recolha de informação da base de dados (DatabaseUpdater:: update." & item.Key & "): " & ex.Message)
                End Try
                'is updated?
                If hasUpdates = False Then
                    'is busy?
                    If MessageBox.Show("Existem atualizações para o servidor. Encerre a aplicação em todos os postos e atualize todos os postos. Prosseguir?", "IMPORTANTE!", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                        ' Reached only after the user answers Yes; the dialog's default button is
                        ' the second one, No, so pressing Enter takes the cancel branch further
                        ' down.
                        Try
                            ' Counts DatabaseUpdate rows inside the same transaction; an exception
                            ' from that query rolls back and aborts the run.
                            IsBusy(item.Key, dbConn, dbTrans)
                        Catch ex As Exception
                            Try
                                dbTrans.Rollback()
                            Catch
                            Finally
                                Try
                                    dbConn.Close()
                                Catch
                                Finally
                                    dbConn.Dispose()
                                End Try
                            End Try
                            Throw New Exception("erros na recolha de informação do estado das atualizações na base de dados (DatabaseUpdater::Update." & item.Key & "): " & ex.Message)
                        End Try
                        'begin update
                        Try
                            ' Inserts the start row keyed by the batch id; Id is the primary key
                            ' of DatabaseUpdate, so a leftover row with the same id makes this
                            ' insert fail.
                            BeginUpdate(item.Key, dbConn, dbTrans)
                        Catch ex As Exception
                            Try
                                dbTrans.Rollback()
                            Catch sqlex As Exception
                                ' When the rollback itself fails, this exception replaces the
                                ' original one; the Finally still closes and disposes the
                                ' connection.
                                Throw New Exception("!ERROS AO ANULAR! a marcação do estado (inicio) das atualizações (DatabaseUpdater::Update." & item.Key & "): " & sqlex.Message)
                            Finally
                                Try
                                    dbConn.Close()
                                Catch
                                Finally
                                    dbConn.Dispose()
                                End Try
                            End Try
                            Throw New Exception("erros na marcação do estado (inicio) das atualizações (DatabaseUpdater::Update." & item.Key & "): " & ex.Message)
                        End Try
                        'do updates/execute batches
                        For ix As Integer = 0 To item.Value.Count - 1
                            Try
                                ' DDL and data changes both run with ExecuteNonQuery; the
                                ' affected-row count is not used.
                                item.Value(ix).ExecuteNonQuery()
                            Catch ex As Exception
                                Try
                                    dbTrans.Rollback()
                                Catch sqlex As Exception
                                    Throw New Exception("!ERROS AO ANULAR! a execução das atualizações (DatabaseUpdater::Update." & item.Key & "[" & CStr(ix) & "]): " & sqlex.Message)
                                Finally
                                    Try
                                        dbConn.Close()
                                    Catch
                                    Finally
                                        dbConn.Dispose()
                                    End Try
                                End Try
                                ' The message carries the array index, so "Update.20161015[42]"
                                ' points to strSQLs(42) in Update20161015.
                                Throw New Exception("erros na execução das atualizações (DatabaseUpdater::Update." & item.Key & "[" & CStr(ix) & "]): " & ex.Message)
                            End Try
                        Next
                        'end update
                        Try
                            ' An empty errors string is stored as NULL by EndUpdate.
                            EndUpdate(item.Key, "", dbConn, dbTrans)
                        Catch ex As Exception
                            Try
                                dbTrans.Rollback()
                            Catch sqlex As Exception
                                Throw New Exception("!ERROS AO ANULAR! a marcação do estado (inicio) das atualizações (DatabaseUpdater::Update." & item.Key & "): " & sqlex.Message)
                            Finally
                                Try
                                    dbConn.Close()
                                Catch
                                Finally
                                    dbConn.Dispose()
                                End Try
                            End Try
                            Throw New Exception("erros na marcação do estado (fim) das atualizações (DatabaseUpdater::Update." & item.Key & "): " & ex.Message)
                        End Try
                    Else
                        Try
                            ' User answered No: only reads have run in this transaction, so the
                            ' rollback leaves the database unchanged, and the exception tells the
                            ' caller the update was cancelled.
                            dbTrans.Rollback()
                        Catch
                        Finally
                            Try
                                dbConn.Close()
                            Catch
                            Finally
                                dbConn.Dispose()
                            End Try
                        End Try
                        ' Thrown after the connection is already disposed, so the caller must not
                        ' reuse it.
                        Throw New Exception("Atualização ao servidor anulada pelo Utilizador!")
                    End If
                End If
            End If
        Next
        Try
            ' Reached after every batch was run or skipped; one commit makes all batches and their
            ' bookkeeping rows durable together, and with nothing run it commits an empty
            ' transaction.
            dbTrans.Commit()
        Catch ex As Exception
            Try
                dbTrans.Rollback()
            Catch sqlex As Exception
                Throw New Exception("!ERROS AO ANULAR! confirmação de atualizações (DatabaseUpdater::Update): " & ex.Message)
            End Try
            Throw New Exception("erros ao confirmar atualizações (DatabaseUpdater::Update): " & ex.Message)
        Finally
            ' Runs on success and failure alike, so the connection opened in Update is closed on
            ' the normal path too.
            Try
                dbConn.Close()
            Catch
            Finally
                dbConn.Dispose()
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Uses its own connection, separate from Update's, and its own transaction, so the bookkeeping
    ''' tables are committed before any batch runs.
    ''' </summary>
    Private Sub BuildEnvironment()
        Dim dbConn As SqlConnection

        ' The Open check only runs on a new connection, which starts Closed; an open failure
        ' disposes it and throws with the server-access message.
        dbConn = New SqlConnection(My.Settings.ConnectionString)
        Try
            If dbConn.State = ConnectionState.Closed Then
                dbConn.Open()
            End If
        Catch ex As Exception
            Try
                dbConn.Close()
            Catch
            Finally
                dbConn.Dispose()
            End Try
            Throw New Exception("erro ao aceder ao servidor de base de dados (DatabaseUpdater::BuildEnvironment): " & ex.Message)
        End Try

        Using dbConn
            Dim dbTrans As SqlTransaction = Nothing
            Dim sqlCmd As New SqlCommand
            Dim sqlCmd2 As New SqlCommand
            Dim sqlCmd3 As New SqlCommand
            Dim objCheckTable

            objCheckTable = Nothing
            sqlCmd.CommandType = CommandType.Text
            ' OBJECT_ID returns NULL when dbo.DatabaseUpdate does not exist, which ExecuteScalar
            ' hands back as DBNull.Value.
            sqlCmd.CommandText = "SELECT OBJECT_ID(N'dbo.DatabaseUpdate', N'U')"
            sqlCmd.Connection = dbConn
            Try
                objCheckTable = sqlCmd.ExecuteScalar()
            Catch ex As Exception
                Try
                    dbConn.Close()
                Catch
                Finally
                    dbConn.Dispose()
                End Try
                Throw New Exception("erros na recolha de informação da base de dados (DatabaseUpdater::BuildEnvironment): " & ex.Message)
            End Try
            ' True only when that DBNull came back, meaning the table is missing; if
            ' DatabaseUpdate already exists the history table is not checked and nothing is
            ' created.
            If Not IsNothing(objCheckTable) And IsDBNull(objCheckTable) Then
                Try
                    ' No transaction exists before this point; the existence check above runs
                    ' outside any transaction.
                    dbTrans = dbConn.BeginTransaction("DatabaseUpdateTables")
                Catch ex As Exception
                    Throw New Exception("erros na tentativa de iniciar uma transação (DatabaseUpdater::BuildEnvironment): " & ex.Message)
                End Try
                'build structure
                'SqlCommand: create DatabaseUpdates table
                sqlCmd2.CommandType = CommandType.Text
                ' IF NOT EXISTS guards the creation a second time. Id holds the batch key, Author
                ' the machine name, Start the begin time; Stop and Errors stay NULL until
                ' EndUpdate sets them.
                sqlCmd2.CommandText = "IF NOT EXISTS(SELECT * FROM sysobjects WHERE name='DatabaseUpdate' AND xtype='U')" & vbNewLine &
                    "CREATE TABLE [dbo].[DatabaseUpdate](" & vbNewLine &
                    "   [Id] [varchar](64) NOT NULL," & vbNewLine &
                    "   [Author] [varchar](64) Not NULL," & vbNewLine &
                    "   [Start] [datetime] NOT NULL," & vbNewLine &
                    "   [Stop] [DateTime] NULL, " & vbNewLine &
                    "   [Errors] [varchar](255) NULL," & vbNewLine &
                    "   Constraint [PK_DatabaseUpdate] PRIMARY KEY CLUSTERED (" & vbNewLine &
                    "       [Id] Asc" & vbNewLine &
                    "   )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
                    ") ON [PRIMARY]"
                sqlCmd2.Connection = dbConn
                sqlCmd2.Transaction = dbTrans
                'SqlCommand: create DatabaseUpdateHistory
                sqlCmd3.CommandType = CommandType.Text
                ' History rows get an identity Id; the remaining five columns line up in order
                ' with DatabaseUpdate's five, which the positional INSERT ... SELECT in EndUpdate
                ' relies on. Stop is NOT NULL here.
                sqlCmd3.CommandText = "IF NOT EXISTS(SELECT * FROM sysobjects WHERE name='DatabaseUpdateHistory' AND xtype='U')" & vbNewLine &
                    "CREATE TABLE [dbo].[DatabaseUpdateHistory](" & vbNewLine &
                    vbTab & "[Id] [int] IDENTITY(1,1) NOT NULL," & vbNewLine &
                    "   [DatabaseUpdateId] [varchar](64) Not NULL," & vbNewLine &
                    "   [Author] [varchar](64) NOT NULL," & vbNewLine &
                    "   [Start] [DateTime] Not NULL, " & vbNewLine &
                    "   [Stop] [datetime] NOT NULL," & vbNewLine &
                    "   [Errors] [varchar](255) NULL," & vbNewLine &
                    "   CONSTRAINT [PK_DatabaseUpdateHistory] PRIMARY KEY CLUSTERED (" & vbNewLine &
                    "       [id] ASC" & vbNewLine &
                    "   )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbNewLine &
                    ") ON [PRIMARY]"
                sqlCmd3.Connection = dbConn
                sqlCmd3.Transaction = dbTrans
                Try
                    sqlCmd2.ExecuteNonQuery()
                    sqlCmd3.ExecuteNonQuery()
                    ' Both tables are committed together or not at all.
                    dbTrans.Commit()
                Catch ex As Exception
                    Try
                        ' A failed rollback raises its own message, and the Finally still closes
                        ' and disposes the connection.
                        dbTrans.Rollback()
                    Catch sqlex As Exception
                        Throw New Exception("!ERROS AO ANULAR! da atualização da base de dados (DatabaseUpdater::BuildEnvironment): " & sqlex.Message)
                    End Try
                    Throw New Exception("erros na atualização da base de dados (DatabaseUpdater::BuildEnvironment): " & ex.Message)
                Finally
                    Try
                        dbConn.Close()
                    Catch
                    Finally
                        dbConn.Dispose()
                    End Try
                End Try
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Returns True when DatabaseUpdate holds any row, that is when some batch has a start row not
    ''' yet removed by EndUpdate, as seen inside the given transaction.
    ''' </summary>
    Private Function IsBusy(ByVal id As String, ByRef dbConn As SqlConnection, ByRef dbTrans As SqlTransaction) As Boolean
        Dim sqlCmd As New SqlCommand
        Dim intCheck As Integer = 0

        IsBusy = False
        sqlCmd.CommandType = CommandType.Text
        sqlCmd.CommandText = "SELECT COUNT(id) FROM DatabaseUpdate"
        sqlCmd.Connection = dbConn
        sqlCmd.Transaction = dbTrans
        Try
            ' COUNT always returns one row, so ExecuteScalar yields a number and Convert.ToInt32
            ' turns it into intCheck; for an empty table intCheck is 0 and the result False.
            intCheck = Convert.ToInt32(sqlCmd.ExecuteScalar())
        Catch ex As Exception
            Throw New Exception("erros na recolha de informação do estado das atualizações na base de dados (IsBusy): " & ex.Message)
        End Try
        ' Any count of 1 or more gives True.
        If intCheck > 0 Then IsBusy = True
    End Function
    ''' <summary>
    ''' Counts sys.columns rows with the given column name on the given table; OBJECT_ID of an
    ''' unknown table is NULL, so the count is 0 and the result False.
    ''' </summary>
    Private Function IsUpdated(ByVal field As String, ByVal table As String, ByRef dbConn As SqlConnection, ByRef dbTrans As SqlTransaction) As Boolean
        Dim sqlCmd As New SqlCommand
        Dim intCheck As Integer = 0

        IsUpdated = False
        With sqlCmd
            .CommandType = CommandType.Text
            .CommandText = "SELECT COUNT(object_id) FROM sys.columns WHERE Name = @field AND Object_ID = Object_ID(@table)"
            ' Nothing for either argument is sent as an empty string, which matches no column and
            ' so yields False.
            .Parameters.AddWithValue("@field", If(field, String.Empty))
            .Parameters.AddWithValue("@table", If(table, String.Empty))
            .Connection = dbConn
            .Transaction = dbTrans
        End With
        Try
            intCheck = Convert.ToInt32(sqlCmd.ExecuteScalar)
        Catch ex As Exception
            Throw New Exception("erros na recolha de informação do estado das atualizações na base de dados (IsUpdated): " & ex.Message)
        End Try
        If intCheck > 0 Then IsUpdated = True
    End Function
    ''' <summary>
    ''' Inserts the start row for batch id with the server time from GETDATE() and the local machine
    ''' name as Author, inside the shared transaction.
    ''' </summary>
    Private Sub BeginUpdate(ByVal id As String, ByRef dbConn As SqlConnection, ByRef dbTrans As SqlTransaction)
        Dim sqlCmd As New SqlCommand
        Dim strMachine As String

        'Get Maschine Name
        Try
            ' If reading the machine name throws, Author is stored as "Unknown" so the NOT NULL
            ' column still receives a value.
            strMachine = System.Environment.MachineName
        Catch exsystem As Exception
            strMachine = "Unknown"
        End Try
        With sqlCmd
            .CommandType = CommandType.Text
            ' Stop and Errors are left NULL here; EndUpdate fills them.
            .CommandText = "INSERT INTO [dbo].[DatabaseUpdate] ([id],[Author],[Start]) VALUES (@id, @author, GETDATE())"
            .Parameters.AddWithValue("@id", If(id, String.Empty))
            .Parameters.AddWithValue("@author", strMachine)
            .Connection = dbConn
            .Transaction = dbTrans
        End With
        Try
            sqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("erros na atualização do estado das atualizações na base de dados (BeginUpdate): " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the start row and moves it to history in three steps that must run in this order:
    ''' Stop has to be set before the copy because DatabaseUpdateHistory.Stop is NOT NULL, and the
    ''' delete comes last so the copy still finds the row.
    ''' </summary>
    Private Sub EndUpdate(ByVal id As String, ByVal errors As String, ByRef dbConn As SqlConnection, ByRef dbTrans As SqlTransaction)
        Dim sqlCmd As New SqlCommand
        Dim sqlCmd2 As New SqlCommand
        Dim sqlCmd3 As New SqlCommand

        sqlCmd.CommandType = CommandType.Text
        sqlCmd.CommandText = "UPDATE [dbo].[DatabaseUpdate] SET [Stop] = GETDATE(), [Errors] = @errors WHERE id = @id"
        ' errors must not be Nothing, since Trim is called on it; empty or whitespace-only text
        ' such as "  " is stored as NULL, any other text as given.
        sqlCmd.Parameters.AddWithValue("@errors", IIf(errors.Trim.Length = 0, DBNull.Value, errors))
        sqlCmd.Parameters.AddWithValue("@id", If(id, String.Empty))
        sqlCmd.Connection = dbConn
        sqlCmd.Transaction = dbTrans
        sqlCmd2.CommandType = CommandType.Text
        ' INSERT without a column list relies on column order; the identity Id is skipped, so id,
        ' author, start, stop and errors fill DatabaseUpdateId, Author, Start, Stop and Errors.
        sqlCmd2.CommandText = "INSERT INTO [dbo].[DatabaseUpdateHistory] SELECT [id], [author], [start], [stop], [errors] FROM [dbo].[DatabaseUpdate] WHERE id = @id"
        sqlCmd2.Parameters.AddWithValue("@id", If(id, String.Empty))
        sqlCmd2.Connection = dbConn
        sqlCmd2.Transaction = dbTrans
        sqlCmd3.CommandType = CommandType.Text
        ' After this delete, no row for this id remains in DatabaseUpdate, so IsBusy no longer
        ' counts it and BeginUpdate can use the id again.
        sqlCmd3.CommandText = "DELETE [dbo].[DatabaseUpdate] WHERE id = @id"
        sqlCmd3.Parameters.AddWithValue("@id", If(id, String.Empty))
        sqlCmd3.Connection = dbConn
        sqlCmd3.Transaction = dbTrans
        Try
            sqlCmd.ExecuteNonQuery()
            sqlCmd2.ExecuteNonQuery()
            sqlCmd3.ExecuteNonQuery()
        Catch ex As Exception
            Throw New Exception("erros na atualização do estado das atualizações na base de dados (EndUpdate): " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Wraps each SQL string in a SqlCommand bound to the shared connection and transaction and
    ''' stores the array under id. Each command must carry dbTrans because SqlClient refuses to run
    ''' a command on a connection with a pending local transaction unless the command is enlisted in
    ''' it.
    ''' </summary>
    Private Sub BuildUpdateBatches(ByVal id As String, ByVal sqls() As String, ByRef dbConn As SqlConnection, ByRef dbTrans As SqlTransaction)
        ' For 279 strings the array spans indices 0 to 278; an empty input gives an empty array,
        ' which DoUpdates runs as zero statements.
        Dim sqlCommands(sqls.Length - 1) As SqlCommand

        For ix As Integer = 0 To sqls.Length - 1
            sqlCommands(ix) = New SqlCommand
            With sqlCommands(ix)
                .CommandType = CommandType.Text
                .CommandText = sqls(ix)
                .Connection = dbConn
                .Transaction = dbTrans
            End With
        Next
        ' Registering the same id a second time throws ArgumentException.
        _dicUpdateBatches.Add(id, sqlCommands)
    End Sub
End Class
