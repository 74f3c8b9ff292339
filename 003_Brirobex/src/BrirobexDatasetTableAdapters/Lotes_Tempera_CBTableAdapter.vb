' Moves rows of the Lotes_Tempera_CB table between a SQL Server database and the matching typed
' DataTable of BrirobexDataset. The class builds three things on first use: a connection from
' application settings, a data adapter that holds the insert, update and delete commands and the
' table mapping, and a one-element array that holds the select query. Fill and GetData run that
' select through the adapter. The Update overloads that take tables, datasets or rows let the
' adapter choose a command for each changed row. Delete, Insert and the scalar Update overloads
' fill command parameters by position and run one command directly. They open the connection only
' when it is closed and close it again only in that case. The Connection and Transaction setters
' copy their value onto the commands, so all commands share the same connection and transaction.
Namespace BrirobexDatasetTableAdapters
    
    ''' <summary>
    ''' As a Component marked as a data object, the class can be placed on a design surface and
    ''' listed by data-binding tools. Fill, GetData, Delete, Insert and the scalar Update overloads
    ''' carry DataObjectMethod attributes that name their default roles for those tools.
    ''' </summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class Lotes_Tempera_CBTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Holds the adapter that carries the insert, update and delete commands and the table
        ''' mapping. It stays Nothing until the Adapter property is first read, which calls
        ''' InitAdapter.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' Built from application settings by InitConnection the first time Connection is read.
        ''' Assigning Connection replaces it and also repoints every existing command.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Stays Nothing until the Transaction setter runs. Commands receive it only through that
        ''' setter, so assigning the field directly would not reach them.
        ''' </summary>
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        ''' <summary>
        ''' Holds the queries used for reading. Index 0, the select of every column, is the only
        ''' entry, and Fill and GetData both install it as the adapter's SelectCommand.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' Read only by Fill. GetData always fills a fresh table, so this flag has no effect there.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Defaults to true so that each Fill replaces the table's contents rather than adding
            ' to rows loaded earlier.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                ' Builds the adapter lazily. InitAdapter reads Connection, so the first Adapter
                ' access also creates the default connection when none has been assigned.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                ' Creates the connection lazily from settings. It is only created, not opened; the
                ' methods below open it on demand.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is assigned before Adapter is read. If that read triggers InitAdapter,
                ' the new commands pick up this connection rather than a default one built from
                ' settings.
                Me._connection = value
                ' Only the adapter's write commands are updated here. The adapter's SelectCommand
                ' is always one of the CommandCollection entries, so the loop below covers it.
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
                ' Reading CommandCollection builds the select command if needed, so it is bound to
                ' the new connection too. Any later Fill then runs on the same connection as the
                ' writes.
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                ' SqlClient refuses to run a command whose Transaction belongs to a different
                ' connection. Assign Connection to the transaction's connection before or together
                ' with this property.
                Me._transaction = value
                Dim i As Integer = 0
                ' Each read command gets the transaction, so a Fill run inside a transaction can
                ' see that transaction's uncommitted rows.
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' Reading Adapter here builds it if it is missing, so the delete, insert and
                ' update commands exist and receive the transaction even when no write has run
                ' yet.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                ' Builds the read command array on first access. It uses Connection, so the
                ' command gets whatever connection is current at that moment.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            ' Builds the adapter and its three write commands together. The scalar Delete, Insert
            ' and Update methods depend on the parameter order set up here.
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' A select that returns one unnamed result set produces a source table called "Table".
            ' This mapping sends those rows into the Lotes_Tempera_CB DataTable.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Lotes_Tempera_CB"
            ' Each result column keeps its own name in the DataTable. A column renamed in the
            ' query must also be renamed here.
            tableMapping.ColumnMappings.Add("Cod_Lote", "Cod_Lote")
            tableMapping.ColumnMappings.Add("Ordens", "Ordens")
            tableMapping.ColumnMappings.Add("Tipo_Vidro", "Tipo_Vidro")
            tableMapping.ColumnMappings.Add("Espessura", "Espessura")
            tableMapping.ColumnMappings.Add("N_Vidros", "N_Vidros")
            tableMapping.ColumnMappings.Add("M2", "M2")
            tableMapping.ColumnMappings.Add("Pronto", "Pronto")
            tableMapping.ColumnMappings.Add("Horas", "Horas")
            ' Registering the mapping on the adapter makes Fill and GetData use it without naming
            ' a source table.
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Optimistic concurrency check: a row is deleted only when its key and every other
            ' column still hold the values originally loaded. SQL never treats NULL = NULL as
            ' true, so each nullable column gets an @IsNull_ flag. For example, with an original
            ' Ordens of NULL, @IsNull_Ordens is 1 and the first branch matches a NULL column. If
            ' another user changed the row, zero rows are affected, and adapter-driven updates
            ' raise a DBConcurrencyException.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [Lotes_Tempera_CB] WHERE (([Cod_Lote] = @Original_Cod_Lote) AND ((@IsN"& _ 
                "ull_Ordens = 1 AND [Ordens] IS NULL) OR ([Ordens] = @Original_Ordens)) AND ((@Is"& _ 
                "Null_Tipo_Vidro = 1 AND [Tipo_Vidro] IS NULL) OR ([Tipo_Vidro] = @Original_Tipo_"& _ 
                "Vidro)) AND ((@IsNull_Espessura = 1 AND [Espessura] IS NULL) OR ([Espessura] = @"& _ 
                "Original_Espessura)) AND ((@IsNull_N_Vidros = 1 AND [N_Vidros] IS NULL) OR ([N_V"& _ 
                "idros] = @Original_N_Vidros)) AND ((@IsNull_M2 = 1 AND [M2] IS NULL) OR ([M2] = "& _ 
                "@Original_M2)) AND ((@IsNull_Pronto = 1 AND [Pronto] IS NULL) OR ([Pronto] = @Or"& _ 
                "iginal_Pronto)) AND ((@IsNull_Horas = 1 AND [Horas] IS NULL) OR ([Horas] = @Orig"& _ 
                "inal_Horas)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' Order is significant: Delete writes Parameters(0) through (14) by position. Index 0
            ' is the key, and the IsNull/Original pairs follow at 1-2, 3-4, and so on, up to 13-14
            ' for Horas. The Original row version makes the adapter send values as they were
            ' loaded, not as edited. The key has no IsNull flag and is always compared directly.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Cod_Lote", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Lote", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' With SourceColumnNullMapping set to true, the adapter fills this flag itself: 1 when
            ' the row's original Ordens is DBNull, 0 otherwise. The same applies to every @IsNull_
            ' parameter.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ordens", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ordens", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ordens", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ordens", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Tipo_Vidro", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Vidro", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Tipo_Vidro", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Vidro", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Espessura", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Espessura", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_N_Vidros", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "N_Vidros", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_N_Vidros", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "N_Vidros", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_M2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "M2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' Precision 18 and scale 2 match the decimal columns. A value such as 12.345 is sent
            ' rounded to two decimals, which can make the equality check fail against the stored
            ' value.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_M2", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 2, "M2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Pronto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pronto", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Pronto", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pronto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Horas", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Horas", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Horas", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 2, "Horas", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' The insert never sends Cod_Lote, so the database supplies it.
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The trailing SELECT uses SCOPE_IDENTITY(), the identity produced by this INSERT in
            ' the same scope. This reads the new row back. When the adapter runs the command for
            ' an added DataRow, the returned values, including the new Cod_Lote, are copied into
            ' that row.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [Lotes_Tempera_CB] ([Ordens], [Tipo_Vidro], [Espessura], [N_Vidros], ["& _ 
                "M2], [Pronto], [Horas]) VALUES (@Ordens, @Tipo_Vidro, @Espessura, @N_Vidros, @M2"& _ 
                ", @Pronto, @Horas);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Cod_Lote, Ordens, Tipo_Vidro, Espessura, N_Vidros, M2, Pro"& _ 
                "nto, Horas FROM Lotes_Tempera_CB WHERE (Cod_Lote = SCOPE_IDENTITY())"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Insert values come from the row's Current version. The scalar Insert method writes
            ' these seven parameters by index 0 to 6 in this order.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ordens", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ordens", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Vidro", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Vidro", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Espessura", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@N_Vidros", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "N_Vidros", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@M2", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 2, "M2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pronto", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pronto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Horas", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 2, "Horas", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' The SET clause writes new values but never writes Cod_Lote. The WHERE clause uses
            ' the same null-aware original-value check as the delete. The trailing SELECT re-reads
            ' the row by @Cod_Lote so that the DataRow ends up holding what the database stored.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [Lotes_Tempera_CB] SET [Ordens] = @Ordens, [Tipo_Vidro] = @Tipo_Vidro, [Es"& _ 
                "pessura] = @Espessura, [N_Vidros] = @N_Vidros, [M2] = @M2, [Pronto] = @Pronto, ["& _ 
                "Horas] = @Horas WHERE (([Cod_Lote] = @Original_Cod_Lote) AND ((@IsNull_Ordens = "& _ 
                "1 AND [Ordens] IS NULL) OR ([Ordens] = @Original_Ordens)) AND ((@IsNull_Tipo_Vid"& _ 
                "ro = 1 AND [Tipo_Vidro] IS NULL) OR ([Tipo_Vidro] = @Original_Tipo_Vidro)) AND ("& _ 
                "(@IsNull_Espessura = 1 AND [Espessura] IS NULL) OR ([Espessura] = @Original_Espe"& _ 
                "ssura)) AND ((@IsNull_N_Vidros = 1 AND [N_Vidros] IS NULL) OR ([N_Vidros] = @Ori"& _ 
                "ginal_N_Vidros)) AND ((@IsNull_M2 = 1 AND [M2] IS NULL) OR ([M2] = @Original_M2)"& _ 
                ") AND ((@IsNull_Pronto = 1 AND [Pronto] IS NULL) OR ([Pronto] = @Original_Pronto"& _ 
                ")) AND ((@IsNull_Horas = 1 AND [Horas] IS NULL) OR ([Horas] = @Original_Horas)))"& _ 
                ";"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Cod_Lote, Ordens, Tipo_Vidro, Espessura, N_Vidros, M2, Pronto, Horas"& _ 
                " FROM Lotes_Tempera_CB WHERE (Cod_Lote = @Cod_Lote)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' Indexes 0 to 6 carry the new values from the Current version, in the order the
            ' scalar Update method writes them.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ordens", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ordens", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Vidro", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Vidro", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Espessura", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@N_Vidros", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "N_Vidros", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@M2", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 2, "M2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pronto", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pronto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Horas", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 2, "Horas", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' From index 7 on, the parameters mirror the delete's layout: the original key, then
            ' IsNull/Original pairs at 8-9 through 20-21.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Cod_Lote", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Lote", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Ordens", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ordens", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Ordens", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ordens", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Tipo_Vidro", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Vidro", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Tipo_Vidro", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Vidro", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Espessura", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Espessura", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_N_Vidros", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "N_Vidros", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_N_Vidros", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "N_Vidros", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_M2", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "M2", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_M2", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 2, "M2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Pronto", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pronto", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Pronto", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pronto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Horas", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Horas", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Horas", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 2, "Horas", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' Index 22 is the last parameter. It is used only by the trailing SELECT to find the
            ' row to read back, and it takes its value from the Current version of the key column.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cod_Lote", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Lote", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            ' The connection string is read from settings each time a connection is built. A
            ' change to the setting only affects adapters that create their connection afterwards.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = My.MySettings.Default.BrirobexConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An upper bound of 0 makes this a one-element array.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Returns every column of the table. Because the result is unnamed, it arrives as
            ' source table "Table" and goes through the mapping set up in InitAdapter.
            Me._commandCollection(0).CommandText = "SELECT     Lotes_Tempera_CB.*"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM         Lotes_Tempera_CB"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As Brirobex.BrirobexDataset.Lotes_Tempera_CBDataTable) As Integer
            ' The select is reassigned on every call, so the adapter always reads with the current
            ' entry and the connection and transaction that entry holds.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' When this is false, rows are added to those already loaded. If the DataTable has a
            ' primary key, rows with a matching key are refreshed rather than duplicated.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens a closed connection for the read and closes it afterwards. The
            ' count returned is the number of rows added or refreshed, not the table's final size.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As Brirobex.BrirobexDataset.Lotes_Tempera_CBDataTable
            ' Uses the same select as Fill but always returns a new table, so nothing already held
            ' by a caller is cleared or changed.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As Brirobex.BrirobexDataset.Lotes_Tempera_CBDataTable = New Brirobex.BrirobexDataset.Lotes_Tempera_CBDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As Brirobex.BrirobexDataset.Lotes_Tempera_CBDataTable) As Integer
            ' Each row is sent by its RowState: Added rows use the insert, Modified rows the
            ' update and Deleted rows the delete, and Unchanged rows are skipped. For example, 2
            ' added, 1 modified and 1 deleted row run four commands and return 4 if all succeed. A
            ' concurrency miss raises a DBConcurrencyException.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As Brirobex.BrirobexDataset) As Integer
            ' Works only on the dataset table named Lotes_Tempera_CB; other tables in the dataset
            ' are left alone.
            Return Me.Adapter.Update(dataSet, "Lotes_Tempera_CB")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            ' Wraps the single row in an array so it follows the same per-row command choice as
            ' the array overload.
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' The rows are sent in array order, so adding a row and deleting a conflicting one in
            ' the same call depends on that order.
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_Cod_Lote As Long, ByVal Original_Ordens As String, ByVal Original_Tipo_Vidro As String, ByVal Original_Espessura As Global.System.Nullable(Of Integer), ByVal Original_N_Vidros As Global.System.Nullable(Of Integer), ByVal Original_M2 As Global.System.Nullable(Of Decimal), ByVal Original_Pronto As Global.System.Nullable(Of Boolean), ByVal Original_Horas As Global.System.Nullable(Of Decimal)) As Integer
            ' The key is a non-nullable Long, so it is always compared directly; a key that no
            ' longer exists simply matches nothing.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Cod_Lote,Long)
            ' A Nothing string means the original value was NULL. The flag becomes 1 and the
            ' compared value becomes DBNull, so the WHERE clause matches a NULL column. For
            ' example, Delete(42, Nothing, ...) sets parameter 1 to 1 and parameter 2 to DBNull.
            If (Original_Ordens Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_Ordens,String)
            End If
            If (Original_Tipo_Vidro Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_Tipo_Vidro,String)
            End If
            ' Nullable arguments follow the same rule with the test reversed: HasValue gives flag
            ' 0 and the real value, and no value gives flag 1 and DBNull.
            If (Original_Espessura.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_Espessura.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Original_N_Vidros.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_N_Vidros.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_M2.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_M2.Value,Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_Pronto.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_Pronto.Value,Boolean)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            If (Original_Horas.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_Horas.Value,Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(14).Value = Global.System.DBNull.Value
            End If
            ' The prior state is recorded so the Finally block can put the connection back as it
            ' found it. ConnectionState is a flags enum, hence the bitwise test for Open.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                ' Returns the number of rows deleted: 1 on a match, or 0 when the key is missing
                ' or any original value differs. No exception is raised here for 0.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' The connection is closed only when this method opened it. A connection the
                ' caller opened, for example to hold a transaction, stays open even if the delete
                ' throws.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Ordens As String, ByVal Tipo_Vidro As String, ByVal Espessura As Global.System.Nullable(Of Integer), ByVal N_Vidros As Global.System.Nullable(Of Integer), ByVal M2 As Global.System.Nullable(Of Decimal), ByVal Pronto As Global.System.Nullable(Of Boolean), ByVal Horas As Global.System.Nullable(Of Decimal)) As Integer
            ' SqlClient treats a parameter whose Value is Nothing as not supplied. DBNull is
            ' therefore required to store a NULL column.
            If (Ordens Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Ordens,String)
            End If
            If (Tipo_Vidro Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Tipo_Vidro,String)
            End If
            If (Espessura.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Espessura.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (N_Vidros.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(N_Vidros.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (M2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(M2.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Pronto.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(Pronto.Value,Boolean)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Horas.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(Horas.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            ' Uses the same open-if-closed, close-only-if-opened-here pattern as Delete.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' The INSERT counts as one affected row, while the trailing SELECT does not count.
                ' Its row, including the new Cod_Lote, is discarded here, so a caller that needs
                ' the new key must query for it.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Runs even when the insert fails, so a connection opened just for this call is
                ' never left open.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Ordens As String, ByVal Tipo_Vidro As String, ByVal Espessura As Global.System.Nullable(Of Integer), ByVal N_Vidros As Global.System.Nullable(Of Integer), ByVal M2 As Global.System.Nullable(Of Decimal), ByVal Pronto As Global.System.Nullable(Of Boolean), ByVal Horas As Global.System.Nullable(Of Decimal), ByVal Original_Cod_Lote As Long, ByVal Original_Ordens As String, ByVal Original_Tipo_Vidro As String, ByVal Original_Espessura As Global.System.Nullable(Of Integer), ByVal Original_N_Vidros As Global.System.Nullable(Of Integer), ByVal Original_M2 As Global.System.Nullable(Of Decimal), ByVal Original_Pronto As Global.System.Nullable(Of Boolean), ByVal Original_Horas As Global.System.Nullable(Of Decimal), ByVal Cod_Lote As Long) As Integer
            ' Parameters 0 to 6 receive the new values. Nothing or a missing value writes NULL to
            ' that column.
            If (Ordens Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Ordens,String)
            End If
            If (Tipo_Vidro Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Tipo_Vidro,String)
            End If
            If (Espessura.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Espessura.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (N_Vidros.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(N_Vidros.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (M2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(M2.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (Pronto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(Pronto.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            If (Horas.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Horas.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            ' The original key goes to index 7. Together with the IsNull/Original pairs that
            ' follow, it selects the row only if it is unchanged since it was read.
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Original_Cod_Lote,Long)
            ' This uses the same null flag rule as Delete, shifted by seven: index 8 flags Ordens
            ' and index 9 carries its original value, and so on up to 20-21 for Horas.
            If (Original_Ordens Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(Original_Ordens,String)
            End If
            If (Original_Tipo_Vidro Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(Original_Tipo_Vidro,String)
            End If
            If (Original_Espessura.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(Original_Espessura.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(13).Value = Global.System.DBNull.Value
            End If
            If (Original_N_Vidros.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(Original_N_Vidros.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(15).Value = Global.System.DBNull.Value
            End If
            If (Original_M2.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(Original_M2.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(16).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (Original_Pronto.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_Pronto.Value,Boolean)
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(19).Value = Global.System.DBNull.Value
            End If
            If (Original_Horas.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(0,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_Horas.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(1,Object)
                Me.Adapter.UpdateCommand.Parameters(21).Value = Global.System.DBNull.Value
            End If
            ' Cod_Lote only steers the trailing SELECT. The SET clause never writes the key, so
            ' passing a value different from Original_Cod_Lote does not renumber the row.
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Cod_Lote,Long)
            ' Uses the same connection handling as Delete and Insert, so a caller-managed open
            ' connection and transaction are preserved.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                ' Returns 1 when the row matched the original values and was updated, or 0 when it
                ' had changed or vanished. The re-read row from the trailing SELECT is discarded.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Ordens As String, ByVal Tipo_Vidro As String, ByVal Espessura As Global.System.Nullable(Of Integer), ByVal N_Vidros As Global.System.Nullable(Of Integer), ByVal M2 As Global.System.Nullable(Of Decimal), ByVal Pronto As Global.System.Nullable(Of Boolean), ByVal Horas As Global.System.Nullable(Of Decimal), ByVal Original_Cod_Lote As Long, ByVal Original_Ordens As String, ByVal Original_Tipo_Vidro As String, ByVal Original_Espessura As Global.System.Nullable(Of Integer), ByVal Original_N_Vidros As Global.System.Nullable(Of Integer), ByVal Original_M2 As Global.System.Nullable(Of Decimal), ByVal Original_Pronto As Global.System.Nullable(Of Boolean), ByVal Original_Horas As Global.System.Nullable(Of Decimal)) As Integer
            ' The key cannot change through this update, so Original_Cod_Lote is passed again as
            ' Cod_Lote. The trailing SELECT then looks up the row that was just updated.
            Return Me.Update(Ordens, Tipo_Vidro, Espessura, N_Vidros, M2, Pronto, Horas, Original_Cod_Lote, Original_Ordens, Original_Tipo_Vidro, Original_Espessura, Original_N_Vidros, Original_M2, Original_Pronto, Original_Horas, Original_Cod_Lote)
        End Function
    End Class
    
End Namespace
