' Moves rows of the CODIGOS_EXTERNOS_CLIENTE_LN SQL Server table to and from the matching typed
' table in BrirobexDataset. The connection, the data adapter with its insert, update and delete
' commands, and the one-element select command array are each built lazily on first access, and
' they all share a single connection. Fill and GetData run the select through the adapter, and the
' table, dataset and row overloads of Update let the adapter choose a command for each changed
' row. The scalar Insert, Update and Delete methods fill the same adapter commands' parameters by
' position and execute them directly. The Connection and Transaction setters push their value into
' every command, so set them before running any query that must use them.
Option Strict Off
Option Explicit On

Namespace BrirobexDatasetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class CODIGOS_EXTERNOS_CLIENTE_LNTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Created on first read of Adapter. It holds the table mapping and the insert, delete and
        ''' update commands. Its SelectCommand is not set here: Fill and GetData assign it on every
        ''' call.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' One connection shared by every command in this class. It is created from application
        ''' settings on first read, unless a caller has already assigned one through the Connection
        ''' setter.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Stays Nothing until the Transaction setter runs. Commands only pick up a transaction
        ''' when that setter copies it into them.
        ''' </summary>
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        ''' <summary>
        ''' Holds the select queries that Fill and GetData use. InitCommandCollection gives it
        ''' exactly one command, at index 0.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Defaults to True, so Fill replaces the table's contents instead of adding the
            ' fetched rows to rows it already holds.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                ' InitAdapter reads Connection, so the first read of Adapter may also create the
                ' default connection.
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
                If (Me._connection Is Nothing) Then
                    ' Builds a connection from the settings string. It is not opened here: Fill
                    ' opens it itself, and the scalar methods open it when needed.
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is stored first. Reading Adapter below may run InitAdapter, which
                ' reads Connection, so the commands built at that moment already receive the new
                ' value.
                Me._connection = value
                ' Copies the new connection into each adapter command that exists. The adapter
                ' built just above has all three, so each of them follows the new connection.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                ' Reading CommandCollection can build the select command on the spot. That command
                ' takes Connection from the field set above, and the loop then assigns the value
                ' again.
                Dim i As Integer = 0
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
                ' SqlClient requires a command's transaction to belong to the same connection as
                ' the command. Assign Connection first, then a transaction opened on it, or
                ' executing will throw.
                Me._transaction = value
                Dim i As Integer = 0
                ' The select command gets the transaction too. Fill copies it into SelectCommand,
                ' so reads inside the transaction also see uncommitted changes made through the
                ' same connection.
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' Adapter builds the adapter when it is missing and never returns Nothing, so only
                ' the command checks can fail here. Setting Nothing clears the transaction from
                ' every command.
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
                ' Built once and then reused. Later Connection or Transaction assignments change
                ' the existing command objects rather than replacing them.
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
                ' Read only by Fill. GetData always starts from a new empty table, so this flag
                ' does not affect it.
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the name a data adapter gives the first result set. Mapping it to the
            ' dataset table lets Update(dataSet) and Fill find the right table and columns.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "CODIGOS_EXTERNOS_CLIENTE_LN"
            ' Every column maps to a dataset column of the same name. Renaming a column on either
            ' side means changing the matching entry here.
            tableMapping.ColumnMappings.Add("Cod_Auto", "Cod_Auto")
            tableMapping.ColumnMappings.Add("Codigo_CB", "Codigo_CB")
            tableMapping.ColumnMappings.Add("Cod_Work", "Cod_Work")
            tableMapping.ColumnMappings.Add("Quant", "Quant")
            tableMapping.ColumnMappings.Add("NAlt", "NAlt")
            tableMapping.ColumnMappings.Add("NLarg", "NLarg")
            tableMapping.ColumnMappings.Add("NVidro", "NVidro")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' A row is deleted only when every original value still matches the database. The
            ' IsNull flags let a NULL original match a NULL column, because in SQL NULL = NULL is
            ' not true. For example, with an original Quant of NULL, @IsNull_Quant is 1 and the
            ' first branch matches.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [CODIGOS_EXTERNOS_CLIENTE_LN] WHERE (([Cod_Auto] = @Original_Cod_Aut"& _ 
                "o) AND ((@IsNull_Codigo_CB = 1 AND [Codigo_CB] IS NULL) OR ([Codigo_CB] = @Orig"& _ 
                "inal_Codigo_CB)) AND ((@IsNull_Cod_Work = 1 AND [Cod_Work] IS NULL) OR ([Cod_Wo"& _ 
                "rk] = @Original_Cod_Work)) AND ((@IsNull_Quant = 1 AND [Quant] IS NULL) OR ([Qua"& _ 
                "nt] = @Original_Quant)) AND ((@IsNull_NAlt = 1 AND [NAlt] IS NULL) OR ([NAlt] = "& _ 
                "@Original_NAlt)) AND ((@IsNull_NLarg = 1 AND [NLarg] IS NULL) OR ([NLarg] = @Ori"& _ 
                "ginal_NLarg)) AND ((@IsNull_NVidro = 1 AND [NVidro] IS NULL) OR ([NVidro] = @Ori"& _ 
                "ginal_NVidro)))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' Parameter order matters: the scalar Delete sets them by index 0 to 12, so any
            ' insertion or reorder here must be mirrored there. Index 0 is the key, followed by an
            ' IsNull flag and value pair for each of the six other columns.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Cod_Auto", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Auto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' The True argument is SourceColumnNullMapping. During an adapter Update, this flag
            ' receives 1 when the row's original Codigo_CB is null and 0 otherwise, with no code
            ' needed from the caller.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Codigo_CB", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo_CB", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Codigo_CB", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo_CB", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Cod_Work", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Work", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Cod_Work", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Work", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_Quant", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Quant", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            ' Decimal with precision 18 and scale 3. It must agree with the Quant column for the
            ' equality test in the WHERE clause to match stored values.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Quant", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 3, "Quant", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NAlt", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NAlt", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NAlt", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NAlt", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NLarg", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NLarg", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NLarg", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NLarg", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IsNull_NVidro", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NVidro", Global.System.Data.DataRowVersion.Original, true, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_NVidro", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NVidro", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' Cod_Auto is left out of the insert, and SCOPE_IDENTITY is used to read it back, so
            ' the server assigns that key.
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' The trailing SELECT reads back the row just inserted, in the same scope. During an
            ' adapter Update, its result refreshes the DataRow, so the row gains the
            ' server-assigned Cod_Auto in place of its local placeholder.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [CODIGOS_EXTERNOS_CLIENTE_LN] ([Codigo_CB], [Cod_Work], [Quant], [NAl"& _ 
                "t], [NLarg], [NVidro]) VALUES (@Codigo_CB, @Cod_Work, @Quant, @NAlt, @NLarg, @NV"& _ 
                "idro);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Cod_Auto, Codigo_CB, Cod_Work, Quant, NAlt, NLarg, NVidr"& _ 
                "o FROM CODIGOS_EXTERNOS_CLIENTE_LN WHERE (Cod_Auto = SCOPE_IDENTITY())"
            ' Parameters 0 to 5 follow the column order of the INSERT. The scalar Insert sets them
            ' by those indexes.
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Codigo_CB", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo_CB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cod_Work", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Work", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Quant", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 18, 3, "Quant", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NAlt", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NAlt", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NLarg", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NLarg", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NVidro", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "NVidro", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Unlike the delete, the WHERE clause checks only Cod_Auto. Other columns changed in
            ' the database since the row was read do not stop the update, and the new values
            ' overwrite them. Cod_Auto is never in the SET list, so the key does not change.
            Me._adapter.UpdateCommand.CommandText = "UPDATE       CODIGOS_EXTERNOS_CLIENTE_LN"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SET       "& _ 
                "         Codigo_CB = @Codigo_CB, Cod_Work = @Cod_Work, Quant = @Quant, NAlt"& _ 
                " = @NAlt, NLarg = @NLarg, NVidro = @NVidro"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"WHERE        (Cod_Auto = @Original"& _ 
                "_Cod_Auto); "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Cod_Auto, Codigo_CB, Cod_Work, Quant, NAlt, NLarg, NVidr"& _ 
                "o FROM CODIGOS_EXTERNOS_CLIENTE_LN WHERE (Cod_Auto = @Cod_Auto)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' Indexes 0 to 5 are the new column values, taken from the row's Current version, and
            ' index 6 is the key used by the WHERE clause. The scalar Update writes them by these
            ' positions.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Codigo_CB", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo_CB", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cod_Work", Global.System.Data.SqlDbType.VarChar, 50, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Work", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Quant", Global.System.Data.SqlDbType.Decimal, 9, Global.System.Data.ParameterDirection.Input, 18, 3, "Quant", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NAlt", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "NAlt", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NLarg", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "NLarg", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@NVidro", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "NVidro", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' @Original_Cod_Auto and @Cod_Auto both read the Original version of Cod_Auto. During
            ' an adapter Update they are therefore equal, and the refresh SELECT fetches the same
            ' row that was updated.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Cod_Auto", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Auto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cod_Auto", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Auto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            ' The connection string comes from the application's settings. Changing that setting
            ' changes the database for every adapter that builds its connection this way.
            Me._connection.ConnectionString = Global.Brirobex.My.MySettings.Default.BrirobexConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' In Visual Basic, (0) is the upper bound, so this array has exactly one slot.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' This command selects every row and every column, with no filter. The table mapping
            ' above decides which dataset columns receive the values.
            Me._commandCollection(0).CommandText = "SELECT * FROM CODIGOS_EXTERNOS_CLIENTE_LN"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_LNDataTable) As Integer
            ' SelectCommand is assigned on each call because InitAdapter leaves it empty. Without
            ' this line, Fill would have no query to run.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' When ClearBeforeFill is False, the fetched rows are added to the existing ones. They
            ' are merged with matching rows instead if the dataset table defines a primary key.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The adapter opens a closed connection and closes it again afterward. It returns the
            ' number of rows added or refreshed, and 0 when the database table is empty.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_LNDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Always a new table, so earlier results held elsewhere are untouched. The row count
            ' from Fill is discarded.
            Dim dataTable As BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_LNDataTable = New BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_LNDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As BrirobexDataset.CODIGOS_EXTERNOS_CLIENTE_LNDataTable) As Integer
            ' The adapter goes through the rows by RowState: Added rows use InsertCommand,
            ' Modified rows use UpdateCommand, and Deleted rows use DeleteCommand. If a delete
            ' affects no rows because the original values changed, the adapter raises a
            ' concurrency exception, as it does by default.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As BrirobexDataset) As Integer
            ' The table name passes through the "Table" mapping set in InitAdapter. Only that one
            ' table of the dataset is saved.
            Return Me.Adapter.Update(dataSet, "CODIGOS_EXTERNOS_CLIENTE_LN")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            ' Wraps the single row in a one-element array so the adapter's row-array overload can
            ' process it. The return value is 1 if the row was saved and 0 if it had no pending
            ' changes.
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' Rows can come from any table, but the column names must fit this adapter's mapping
            ' and parameters.
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_Cod_Auto As Long, ByVal Original_Codigo_CB As Global.System.Nullable(Of Long), ByVal Original_Cod_Work As String, ByVal Original_Quant As Global.System.Nullable(Of Decimal), ByVal Original_NAlt As Global.System.Nullable(Of Integer), ByVal Original_NLarg As Global.System.Nullable(Of Integer), ByVal Original_NVidro As Global.System.Nullable(Of Integer)) As Integer
            ' Fills the delete command's parameters by their positions from InitAdapter. For each
            ' nullable column, a value sets the flag to 0 and passes the value, while a missing
            ' value sets the flag to 1 and passes DBNull. For example, Delete(5, Nothing, ...)
            ' sends 1 and DBNull for Codigo_CB, so row 5 is deleted only if its Codigo_CB is NULL.
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_Cod_Auto,Long)
            If (Original_Codigo_CB.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_Codigo_CB.Value,Long)
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            ' Cod_Work is a String, not a Nullable, so Nothing is what marks its value as NULL.
            If (Original_Cod_Work Is Nothing) Then
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_Cod_Work,String)
            End If
            If (Original_Quant.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_Quant.Value,Decimal)
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (Original_NAlt.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_NAlt.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (Original_NLarg.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_NLarg.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(10).Value = Global.System.DBNull.Value
            End If
            If (Original_NVidro.HasValue = true) Then
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(0,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_NVidro.Value,Integer)
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(1,Object)
                Me.Adapter.DeleteCommand.Parameters(12).Value = Global.System.DBNull.Value
            End If
            ' The state is recorded before opening, so the Finally block can put the connection
            ' back in the state the caller left it in.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            ' A bitwise test of the Open flag. Any state without that flag set leads to opening.
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                ' Returns the number of rows deleted. The result is 0 when no row has that key
                ' with all the given original values, and in that case no exception is raised
                ' here.
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Closes only a connection this method opened. A connection the caller opened, for
                ' example to run a transaction across several calls, stays open even when
                ' execution throws.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal Codigo_CB As Global.System.Nullable(Of Long), ByVal Cod_Work As String, ByVal Quant As Global.System.Nullable(Of Decimal), ByVal NAlt As Global.System.Nullable(Of Integer), ByVal NLarg As Global.System.Nullable(Of Integer), ByVal NVidro As Global.System.Nullable(Of Integer)) As Integer
            ' No key is passed, because the server assigns Cod_Auto. Each missing value is sent as
            ' DBNull, in the positions set in InitAdapter.
            If (Codigo_CB.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(Codigo_CB.Value,Long)
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Cod_Work Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(Cod_Work,String)
            End If
            If (Quant.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(Quant.Value,Decimal)
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (NAlt.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(NAlt.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (NLarg.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(NLarg.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (NVidro.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(NVidro.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                ' ExecuteNonQuery counts only the INSERT. On success it returns 1, and the rows
                ' from the trailing SELECT are discarded, so the new Cod_Auto is not available to
                ' the caller from this method.
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' Same rule as Delete: the connection is closed only if it was closed on entry.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal Codigo_CB As Global.System.Nullable(Of Long), ByVal Cod_Work As String, ByVal Quant As Global.System.Nullable(Of Decimal), ByVal NAlt As Global.System.Nullable(Of Integer), ByVal NLarg As Global.System.Nullable(Of Integer), ByVal NVidro As Global.System.Nullable(Of Integer), ByVal Original_Cod_Auto As Long, ByVal Cod_Auto As Long) As Integer
            ' All six columns are overwritten. Passing Nothing for any of them stores NULL rather
            ' than leaving the column unchanged.
            If (Codigo_CB.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(Codigo_CB.Value,Long)
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = Global.System.DBNull.Value
            End If
            If (Cod_Work Is Nothing) Then
                Me.Adapter.UpdateCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(Cod_Work,String)
            End If
            If (Quant.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(Quant.Value,Decimal)
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            If (NAlt.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(NAlt.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = Global.System.DBNull.Value
            End If
            If (NLarg.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(NLarg.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (NVidro.HasValue = true) Then
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(NVidro.Value,Integer)
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = Global.System.DBNull.Value
            End If
            ' Original_Cod_Auto picks the row to update.
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(Original_Cod_Auto,Long)
            ' Cod_Auto only feeds the trailing SELECT, whose rows ExecuteNonQuery discards. A
            ' Cod_Auto value that differs from Original_Cod_Auto therefore does not change the
            ' stored key or which row is updated.
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(Cod_Auto,Long)
            ' Opens the connection only if it is not already open, and records the previous state
            ' for the Finally block below.
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                ' Returns 1 when a row with Original_Cod_Auto exists and 0 when none does. The
                ' other columns are not compared, so any existing row is overwritten.
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                ' The connection goes back to closed only if it was closed on entry, which keeps
                ' an open connection and its transaction intact for the caller.
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
