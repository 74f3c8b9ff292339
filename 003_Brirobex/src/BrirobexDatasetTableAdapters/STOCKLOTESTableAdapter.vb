' Moves rows between the STOCKLOTES SQL Server table and BrirobexDataset.STOCKLOTESDataTable
' through one SqlDataAdapter. Fill and GetData run a single SELECT ordered by DataEntrada, newest
' first. The Update overloads that take a table, a dataset or rows let the adapter choose the
' INSERT, UPDATE or DELETE command for each row by its state. Insert, Update and Delete with
' scalar arguments fill the parameters of those same command objects by position and execute them
' directly. Connection and Transaction are state shared by every command: setting either one
' pushes the value onto all commands, so both must be set before commands are meant to run inside
' a transaction.
Namespace BrirobexDatasetTableAdapters
    
    ''' <summary>
    ''' Reads and writes rows of the STOCKLOTES table for BrirobexDataset's STOCKLOTESDataTable. The
    ''' SqlDataAdapter, its connection and the select command are each created on first use.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class STOCKLOTESTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Holds the table mapping and the three change commands built by InitAdapter. The SELECT
        ''' is not stored here; Fill and GetData attach it as SelectCommand on each call. Read this
        ''' field through the Adapter property so that it exists before use.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' Shared by every command. Assign it through the Connection setter so the value also
        ''' reaches commands that are already built. The scalar Insert, Update and Delete methods
        ''' open it only for their own call, and only when it was closed.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Last transaction pushed onto the commands. The setter reads Adapter and
        ''' CommandCollection, which builds both when missing, so no command is created afterwards
        ''' without this transaction.
        ''' </summary>
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        ''' <summary>
        ''' Query commands for Fill and GetData. The array has a single element, index 0, which
        ''' holds the SELECT. The Connection and Transaction setters walk this array to keep every
        ''' query on the current connection and transaction.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' When true, Fill empties the target table before loading, so the table ends up holding
        ''' only the rows just read. When false, the rows already in the table are kept. The
        ''' constructor sets it to true.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        ''' <summary>
        ''' Starts with ClearBeforeFill set to true. The adapter, the connection and the commands
        ''' stay unbuilt until a property first reads them, so constructing the adapter does no
        ''' database work.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        ''' <summary>
        ''' On first read, builds the adapter, its table mapping and its three change commands.
        ''' InitAdapter reads Connection, so this first read also creates a connection from settings
        ''' when none was assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        ''' <summary>
        ''' Reading the property creates a connection from application settings if none is set.
        ''' Writing stores the value and copies it to the insert, delete and update commands and to
        ''' every query command, so all commands always run on the same connection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is assigned before the Adapter and CommandCollection getters run. If
                ' either is still unbuilt, its init code reads Connection and so picks up this new
                ' value, instead of creating a second connection from settings.
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                ' Walks every query command by index. Today that is only the SELECT at index 0,
                ' but any query added to InitCommandCollection is kept on the same connection as
                ' well.
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        ''' <summary>
        ''' Assigns one SqlTransaction to every command. SqlClient requires a command that runs on a
        ''' connection with an open local transaction to carry that transaction, and to use the
        ''' transaction's own connection. So Connection must be set to the transaction's connection
        ''' as well. Assigning Nothing takes every command back out of the transaction.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    ' Reading CommandCollection here builds the query commands when they are
                    ' missing. Later Fill and GetData calls therefore already carry the
                    ' transaction on their SELECT.
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Built once, on first read, by InitCommandCollection. The property is Protected, so a
        ''' derived class can reach the query commands; Fill and GetData use index 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        ''' <summary>
        ''' Creates the adapter together with a column mapping and with the DELETE, INSERT and
        ''' UPDATE commands. The parameter lists of these commands are indexed by position in
        ''' Delete, Insert and Update, so reordering or inserting a parameter here changes which
        ''' argument each of those methods writes into it. All three commands take the connection
        ''' that is current at build time.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the name DataAdapter.Fill gives to the first result set, so this mapping
            ' sends SELECT results into the dataset table STOCKLOTES. Each column maps to a column
            ' of the same name, so renaming a database column requires a change here too.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "STOCKLOTES"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("CodProdAuto", "CodProdAuto")
            tableMapping.ColumnMappings.Add("CodLote", "CodLote")
            tableMapping.ColumnMappings.Add("CodLoteFor", "CodLoteFor")
            tableMapping.ColumnMappings.Add("CodFornecedor", "CodFornecedor")
            tableMapping.ColumnMappings.Add("QuantEntrada", "QuantEntrada")
            tableMapping.ColumnMappings.Add("QuantDisponivel", "QuantDisponivel")
            tableMapping.ColumnMappings.Add("DataEntrada", "DataEntrada")
            tableMapping.ColumnMappings.Add("Bloqueado", "Bloqueado")
            tableMapping.ColumnMappings.Add("Observacoes", "Observacoes")
            tableMapping.ColumnMappings.Add("TemValidade", "TemValidade")
            tableMapping.ColumnMappings.Add("Validade", "Validade")
            tableMapping.ColumnMappings.Add("Prioridade", "Prioridade")
            Me._adapter.TableMappings.Add(tableMapping)
            ' Optimistic concurrency: the row is deleted only when id and every other column still
            ' equal the values read earlier. Each nullable column gets a pair of parameters,
            ' @IsNull_X and @Original_X. A column that was NULL is then matched with IS NULL,
            ' because an = comparison against NULL never matches.
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [STOCKLOTES] WHERE (([id] = @Original_id) AND ((@IsNull_CodProdAuto "& _ 
                "= 1 AND [CodProdAuto] IS NULL) OR ([CodProdAuto] = @Original_CodProdAuto)) AND ("& _ 
                "(@IsNull_CodLote = 1 AND [CodLote] IS NULL) OR ([CodLote] = @Original_CodLote)) "& _ 
                "AND ((@IsNull_CodLoteFor = 1 AND [CodLoteFor] IS NULL) OR ([CodLoteFor] = @Origin"& _ 
                "al_CodLoteFor)) AND ((@IsNull_CodFornecedor = 1 AND [CodFornecedor] IS NULL) OR ("& _ 
                "[CodFornecedor] = @Original_CodFornecedor)) AND ((@IsNull_QuantEntrada = 1 AND [Q"& _ 
                "uantEntrada] IS NULL) OR ([QuantEntrada] = @Original_QuantEntrada)) AND ((@IsNull"& _ 
                "_QuantDisponivel = 1 AND [QuantDisponivel] IS NULL) OR ([QuantDisponivel] = @Orig"& _ 
                "inal_QuantDisponivel)) AND ((@IsNull_DataEntrada = 1 AND [DataEntrada] IS NULL) O"& _ 
                "R ([DataEntrada] = @Original_DataEntrada)) AND ((@IsNull_Bloqueado = 1 AND [Bloque"& _ 
                "ado] IS NULL) OR ([Bloqueado] = @Original_Bloqueado)) AND ((@IsNull_Observacoes ="& _ 
                " 1 AND [Observacoes] IS NULL) OR ([Observacoes] = @Original_Observacoes)) AND (("& _ 
                "@IsNull_TemValidade = 1 AND [TemValidade] IS NULL) OR ([TemValidade] = @Original_"& _ 
                "TemValidade)) AND ((@IsNull_Validade = 1 AND [Validade] IS NULL) OR ([Validade] ="& _ 
                " @Original_Validade)) AND ((@IsNull_Prioridade = 1 AND [Prioridade] IS NULL) OR ("& _ 
                "[Prioridade] = @Original_Prioridade)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' Parameters 0 to 24, in this order: @Original_id, then for each of the twelve columns
            ' its @IsNull flag followed by its original value. Every one of them reads
            ' DataRowVersion.Original, so during an adapter update the values come from the row as
            ' it was loaded, not from pending edits.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' The IsNull parameters are typed Int and are built with sourceColumnNullMapping set
            ' to true. During adapter updates they therefore receive 1 when the original value is
            ' null and 0 otherwise, which selects the IS NULL branch of the WHERE clause.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_CodProdAuto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodProdAuto", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CodProdAuto", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodProdAuto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_CodLote", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodLote", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CodLote", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodLote", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_CodLoteFor", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodLoteFor", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CodLoteFor", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodLoteFor", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_CodFornecedor", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodFornecedor", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_CodFornecedor", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodFornecedor", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_QuantEntrada", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "QuantEntrada", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' Precision 18 with scale 3 allows up to 15 digits before the decimal point and 3
            ' after it. QuantDisponivel uses the same precision and scale.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_QuantEntrada", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 3, "QuantEntrada", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_QuantDisponivel", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "QuantDisponivel", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_QuantDisponivel", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 3, "QuantDisponivel", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_DataEntrada", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DataEntrada", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' SmallDateTime keeps time only to the minute, so a DateTime value that carries
            ' seconds is rounded when it is sent. The same type is used for DataEntrada and
            ' Validade in all three commands.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_DataEntrada", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DataEntrada", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Bloqueado", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Bloqueado", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Bloqueado", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Bloqueado", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Observacoes", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Observacoes", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Observacoes", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Observacoes", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_TemValidade", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TemValidade", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_TemValidade", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TemValidade", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Validade", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Validade", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Validade", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Validade", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Prioridade", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prioridade", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Prioridade", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prioridade", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' The INSERT is followed by a SELECT of the new row by SCOPE_IDENTITY(), the identity
            ' value created by this INSERT in the same scope. When Adapter.Update runs the
            ' command, the returned row is copied back into the DataRow, so the row receives its
            ' database id. The id column itself is never inserted.
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [STOCKLOTES] ([CodProdAuto], [CodLote], [CodLoteFor], [CodFornecedor]"& _ 
                ", [QuantEntrada], [QuantDisponivel], [DataEntrada], [Bloqueado], [Observacoes], ["& _ 
                "TemValidade], [Validade], [Prioridade]) VALUES (@CodProdAuto, @CodLote, @CodLoteF"& _ 
                "or, @CodFornecedor, @QuantEntrada, @QuantDisponivel, @DataEntrada, @Bloqueado, @O"& _ 
                "bservacoes, @TemValidade, @Validade, @Prioridade);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, CodProdAuto, CodLote, CodLoteFor,"& _ 
                " CodFornecedor, QuantEntrada, QuantDisponivel, DataEntrada, Bloqueado, Observacoe"& _ 
                "s, TemValidade, Validade, Prioridade FROM STOCKLOTES WHERE (id = SCOPE_IDENTITY()"& _ 
                ") ORDER BY DataEntrada DESC"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Parameters 0 to 11 follow the column order of the INSERT, and each reads the Current
            ' row version. A size of 0 lets each parameter take its size from the value it
            ' carries.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodProdAuto", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodProdAuto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodLote", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodLote", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodLoteFor", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodLoteFor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodFornecedor", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CodFornecedor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@QuantEntrada", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 3, "QuantEntrada", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@QuantDisponivel", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 3, "QuantDisponivel", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DataEntrada", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DataEntrada", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Bloqueado", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Bloqueado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Observacoes", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Observacoes", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TemValidade", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TemValidade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Validade", Global.System.Data.SqlDbType.SmallDateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Validade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prioridade", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prioridade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' The UPDATE writes all twelve non-key columns and, unlike the DELETE, matches the row
            ' only by id. Whatever is stored for that id is overwritten, even if another user
            ' changed it after the read. The trailing SELECT reads the row back by @id, so that
            ' Adapter.Update can refresh the DataRow with the stored values.
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE       STOCKLOTES"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SET                CodProdAuto = @CodProdAuto, C"& _ 
                "odLote = @CodLote, CodLoteFor = @CodLoteFor, CodFornecedor = @CodFornecedor, Qua"& _ 
                "ntEntrada = @QuantEntrada, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         QuantDisponivel = @QuantDisponi"& _ 
                "vel, DataEntrada = @DataEntrada, Bloqueado = @Bloqueado, Observacoes = @Observaco"& _ 
                "es, TemValidade = @TemValidade, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                         Validade = @Validade, Pr"& _ 
                "ioridade = @Prioridade"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (id = @Original_id); "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT id, CodProd"& _ 
                "Auto, CodLote, CodLoteFor, CodFornecedor, QuantEntrada, QuantDisponivel, DataEntr"& _ 
                "ada, Bloqueado, Observacoes, TemValidade, Validade, Prioridade FROM STOCKLOTES WH"& _ 
                "ERE (id = @id) ORDER BY DataEntrada DESC"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' Parameters 0 to 11 are the new values in SET order. Index 12 is @Original_id and
            ' index 13 is @id; both read the Original version of id, so during adapter updates
            ' they carry the same value. Sizes are explicit here, for example 10 characters for
            ' @CodFornecedor and 1500 for @Observacoes. The Insert and Delete parameters use 0
            ' instead.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodProdAuto", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "CodProdAuto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodLote", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "CodLote", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodLoteFor", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "CodLoteFor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CodFornecedor", Global.System.Data.SqlDbType.VarChar, 10, Global.System.Data.ParameterDirection.Input, 0, 0, "CodFornecedor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@QuantEntrada", Global.System.Data.SqlDbType.Decimal, 9, Global.System.Data.ParameterDirection.Input, 18, 3, "QuantEntrada", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@QuantDisponivel", Global.System.Data.SqlDbType.Decimal, 9, Global.System.Data.ParameterDirection.Input, 18, 3, "QuantDisponivel", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DataEntrada", Global.System.Data.SqlDbType.SmallDateTime, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "DataEntrada", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Bloqueado", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "Bloqueado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Observacoes", Global.System.Data.SqlDbType.VarChar, 1500, Global.System.Data.ParameterDirection.Input, 0, 0, "Observacoes", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TemValidade", Global.System.Data.SqlDbType.Bit, 1, Global.System.Data.ParameterDirection.Input, 0, 0, "TemValidade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Validade", Global.System.Data.SqlDbType.SmallDateTime, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "Validade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prioridade", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "Prioridade", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_id", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@id", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "id", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        ''' <summary>
        ''' Creates a connection from the BrirobexConnectionString application setting but does not
        ''' open it. The adapter's Fill and Update, or the scalar methods, open it when they need
        ''' it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.BrirobexConnectionString
        End Sub
        
        ''' <summary>
        ''' Builds a one-element array, since New SqlCommand(0) {} declares an upper bound of 0. Its
        ''' only command is the query used by Fill and GetData, which reads every column of
        ''' STOCKLOTES with the newest DataEntrada first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT        *"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM            STOCKLOTES"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"ORDER BY DataEnt"& _ 
                "rada DESC"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        ''' <summary>
        ''' Loads the rows into the given table and returns the count that the adapter reports as
        ''' added or refreshed. dataTable must not be Nothing: when ClearBeforeFill is true, Clear
        ''' is called on it first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As BrirobexDataset.STOCKLOTESDataTable) As Integer
            ' The SelectCommand is assigned on every call rather than once, so a SelectCommand set
            ' elsewhere on Adapter is replaced before the read.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' With the default value true, calling Fill twice leaves one copy of each row. With
            ' false, the second call keeps the rows already loaded by the first.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Adapter.Fill opens a closed connection for the read and closes it afterwards. A
            ' connection that was already open, for example one carrying a transaction, stays
            ' open.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As BrirobexDataset.STOCKLOTESDataTable
            ' Runs the same query as Fill, but into a new table, so ClearBeforeFill plays no part
            ' and the caller owns the returned table. An empty STOCKLOTES table yields an empty
            ' DataTable, not Nothing.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As BrirobexDataset.STOCKLOTESDataTable = New BrirobexDataset.STOCKLOTESDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        ''' <summary>
        ''' Sends every pending change in the table. The adapter runs InsertCommand for Added rows,
        ''' UpdateCommand for Modified rows and DeleteCommand for Deleted rows, and returns the
        ''' total number of rows affected. Unchanged rows send nothing, so a table with no edits
        ''' returns 0. An update or delete that affects no rows raises DBConcurrencyException; with
        ''' DeleteCommand this happens when a column changed after the read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As BrirobexDataset.STOCKLOTESDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        ''' <summary>
        ''' Works like the table overload, applied to the STOCKLOTES table of the given dataset.
        ''' Other tables in the dataset are not sent.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As BrirobexDataset) As Integer
            Return Me.Adapter.Update(dataSet, "STOCKLOTES")
        End Function
        
        ''' <summary>
        ''' Wraps the single row in a one-element array so that the array overload's rules apply.
        ''' The row's RowState chooses which command runs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        ''' <summary>
        ''' Sends only the listed rows, in array order, using the same command choice by RowState.
        ''' Rows that are not listed keep their pending changes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        ''' <summary>
        ''' Deletes by explicit original values instead of by a DataRow. The caller passes the
        ''' values it read, and the row is removed only if id and all twelve other columns still
        ''' match. The result is the number of rows affected: 1 when the row matched, and 0 when it
        ''' is gone or any column changed. On this path a zero result raises no exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_id As Long, ByVal Original_CodProdAuto As Global.System.Nullable(Of Long), ByVal Original_CodLote As String, ByVal Original_CodLoteFor As String, ByVal Original_CodFornecedor As String, ByVal Original_QuantEntrada As Global.System.Nullable(Of Decimal), ByVal Original_QuantDisponivel As Global.System.Nullable(Of Decimal), ByVal Original_DataEntrada As Global.System.Nullable(Of Date), ByVal Original_Bloqueado As Global.System.Nullable(Of Boolean), ByVal Original_Observacoes As String, ByVal Original_TemValidade As Global.System.Nullable(Of Boolean), ByVal Original_Validade As Global.System.Nullable(Of Date), ByVal Original_Prioridade As Global.System.Nullable(Of Integer)) As Integer
            ' Index 0 is @Original_id. Each following pair receives either 0 as the IsNull flag
            ' together with the value, or 1 together with DBNull when the argument has no value.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_id,Long)
            If (Original_CodProdAuto.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_CodProdAuto.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            ' Example: Original_CodLote = "L7" sets @IsNull_CodLote to 0 and @Original_CodLote to
            ' 'L7', so only a row with CodLote = 'L7' matches. Nothing sets the pair to 1 and
            ' DBNull, so only a row whose CodLote is NULL matches.
            If (Original_CodLote Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_CodLote,String)
            End If
            If (Original_CodLoteFor Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_CodLoteFor,String)
            End If
            If (Original_CodFornecedor Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_CodFornecedor,String)
            End If
            If (Original_QuantEntrada.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_QuantEntrada.Value,Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_QuantDisponivel.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_QuantDisponivel.Value,Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_DataEntrada.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_DataEntrada.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            If (Original_Bloqueado.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_Bloqueado.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (Original_Observacoes Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(17).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_Observacoes,String)
            End If
            If (Original_TemValidade.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = CType(Original_TemValidade.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(20).Value = Global.System.DBNull.Value
            End If
            If (Original_Validade.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(Original_Validade.Value,Date)
            Else
                Me.Adapter.DeleteCommand.Parameters(21).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (Original_Prioridade.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = CType(Original_Prioridade.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(23).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            ' Captures the state before opening so that the Finally block can restore it. A
            ' connection the caller opened, for example for a transaction, stays open. One opened
            ' here is closed again even if ExecuteNonQuery throws.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' ConnectionState is a flags enumeration, so the Open flag is tested bitwise. Any
            ' state without that flag leads to the call to Open.
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Inserts one row from the arguments; Nothing in any argument stores NULL. It runs the
        ''' same INSERT plus SELECT as the adapter path, but ExecuteNonQuery discards the selected
        ''' row, so the new id is not returned. The result is the count of rows affected by the
        ''' INSERT, which is 1 on success.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal CodProdAuto As Global.System.Nullable(Of Long), ByVal CodLote As String, ByVal CodLoteFor As String, ByVal CodFornecedor As String, ByVal QuantEntrada As Global.System.Nullable(Of Decimal), ByVal QuantDisponivel As Global.System.Nullable(Of Decimal), ByVal DataEntrada As Global.System.Nullable(Of Date), ByVal Bloqueado As Global.System.Nullable(Of Boolean), ByVal Observacoes As String, ByVal TemValidade As Global.System.Nullable(Of Boolean), ByVal Validade As Global.System.Nullable(Of Date), ByVal Prioridade As Global.System.Nullable(Of Integer)) As Integer
            ' Parameters are set by index 0 to 11, in INSERT order. The position of each argument
            ' must therefore stay matched to InsertCommand's parameter list.
            If (CodProdAuto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(CodProdAuto.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (CodLote Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(CodLote,String)
            End If
            If (CodLoteFor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(CodLoteFor,String)
            End If
            If (CodFornecedor Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(CodFornecedor,String)
            End If
            If (QuantEntrada.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(QuantEntrada.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (QuantDisponivel.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(QuantDisponivel.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (DataEntrada.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(DataEntrada.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Bloqueado.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(Bloqueado.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Observacoes Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(Observacoes,String)
            End If
            If (TemValidade.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(TemValidade.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Validade.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(Validade.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Prioridade.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(Prioridade.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            ' Uses the same open-then-restore pattern as Delete: a closed connection is opened for
            ' this call only and is closed again in the Finally block.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        ''' <summary>
        ''' Writes all twelve columns of the row whose id equals Original_id. The id argument feeds
        ''' only the trailing SELECT, whose result ExecuteNonQuery discards. Returns the rows
        ''' affected: 1 when that id exists, 0 otherwise. Nothing in any nullable argument stores
        ''' NULL, so a value left out is cleared rather than kept.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
                    ByVal CodProdAuto As Global.System.Nullable(Of Long),  _
                    ByVal CodLote As String,  _
                    ByVal CodLoteFor As String,  _
                    ByVal CodFornecedor As String,  _
                    ByVal QuantEntrada As Global.System.Nullable(Of Decimal),  _
                    ByVal QuantDisponivel As Global.System.Nullable(Of Decimal),  _
                    ByVal DataEntrada As Global.System.Nullable(Of Date),  _
                    ByVal Bloqueado As Global.System.Nullable(Of Boolean),  _
                    ByVal Observacoes As String,  _
                    ByVal TemValidade As Global.System.Nullable(Of Boolean),  _
                    ByVal Validade As Global.System.Nullable(Of Date),  _
                    ByVal Prioridade As Global.System.Nullable(Of Integer),  _
                    ByVal Original_id As Long,  _
                    ByVal id As Long) As Integer
            ' Indexes 0 to 11 follow the SET order of UpdateCommand. Each argument that is
            ' Nothing, or has no value, becomes DBNull.
            If (CodProdAuto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(CodProdAuto.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (CodLote Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(CodLote,String)
            End If
            If (CodLoteFor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(CodLoteFor,String)
            End If
            If (CodFornecedor Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(CodFornecedor,String)
            End If
            If (QuantEntrada.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(QuantEntrada.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (QuantDisponivel.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(QuantDisponivel.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (DataEntrada.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(DataEntrada.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Bloqueado.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Bloqueado.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (Observacoes Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(Observacoes,String)
            End If
            If (TemValidade.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(TemValidade.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Validade.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(Validade.Value,Date)
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Prioridade.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Prioridade.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            End If
            ' Indexes 12 and 13 are @Original_id and @id. Passing the same id to both keeps the
            ' WHERE clause and the read-back on one row.
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(Original_id,Long)
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(id,Long)
            ' Same open-then-restore pattern as Delete and Insert: the connection is closed in the
            ' Finally block only if it was closed before this call.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
