Option Strict Off
Option Explicit On

' The missing members of the generated TableAdapter for PRODUTOS, written in the designer's form from the DataSet
' table's columns and from the queries that the forms call on it.
Namespace BrirobexDatasetTableAdapters
    
    Partial Public Class PRODUTOSTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Reads and writes PRODUTOS rows in SQL Server through one SqlDataAdapter and seven
        ''' prepared SELECT commands. InitAdapter maps each result column to the PRODUTOS DataTable
        ''' column of the same name. It also builds insert, update and delete commands keyed on
        ''' Cod_Auto; the insert and update commands read the saved row back. InitCommandCollection
        ''' builds the SELECT commands. Each Fill method points the adapter's SelectCommand at one
        ''' of them by fixed index, sets its parameters, optionally clears the target table and
        ''' fills it. The adapter, the connection (string taken from the application settings) and
        ''' the commands are created lazily. The Connection and Transaction setters copy their value
        ''' onto every command.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        ''' <summary>
        ''' Single connection shared by every command of this adapter. It is created on first read
        ''' of Connection and is not opened there.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        ''' <summary>
        ''' Nothing means no transaction. The Transaction setter copies any other value onto all
        ''' nine commands, so they must run on the connection that owns it.
        ''' </summary>
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        ''' <summary>
        ''' Seven SELECT commands whose positions are fixed. Position 0 is unfiltered, 1 filters
        ''' Tipo_Prod_1, 2 filters Codigo, 3 filters Descricao, 4 filters Categoria, 5 filters by
        ''' code prefix, Armazem and size limits, and 6 adds Ref_Forn to that. The Fill methods pick
        ''' a command by position, so reordering the array sends a method to the wrong query.
        ''' </summary>
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        ''' <summary>
        ''' When True, every Fill method empties the target table before loading. When False, the
        ''' loaded rows are added to what the table already holds.
        ''' </summary>
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' Starts with clearing on, so calling the same fill twice leaves one set of rows
            ' instead of two.
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                ' On first access InitAdapter builds the adapter and its write commands. It reads
                ' Connection, so the first touch of the adapter may also create the connection
                ' from the settings.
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
                ' Lazily creates the connection from the configured connection string. Once
                ' created, the same object is returned until the setter replaces it.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                ' The field is set first. If the adapter does not exist yet, the next line's
                ' Adapter access runs InitAdapter, which reads Connection and so wires the new
                ' value into the write commands it creates.
                Me._connection = value
                ' Rebinds the insert, delete and update commands so that Update runs on the new
                ' connection. Commands that are Nothing are skipped.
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
                ' Reading CommandCollection builds the seven selects if they do not exist yet.
                ' Built that way, they already pick up the new connection, and the loop then sets
                ' it again harmlessly.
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
                ' The value is stored before being pushed out, so the getter always reports what
                ' the commands were last given.
                Me._transaction = value
                Dim i As Integer = 0
                ' All seven selects get the transaction, which makes fills performed during it see
                ' its uncommitted changes on the same connection.
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' The write commands get the same transaction, so Update runs inside it. Assigning
                ' Nothing detaches them again.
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
                ' Builds the seven commands on first use and returns the same array afterwards.
                ' Parameter values written into them by one fill stay there until the next call
                ' overwrites them.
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
            ' Creates the adapter and its table mapping, then its delete, insert and update
            ' commands, each bound to the current Connection.
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            ' "Table" is the name the adapter gives the first result set of a query. Mapping it to
            ' "PRODUTOS" lets every fill load straight into the typed table.
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "PRODUTOS"
            ' Each column maps to a DataTable column of the same name: Cod_Auto plus the 63 data
            ' columns that the insert and update commands write. Renaming a table column means
            ' changing its entry here and its parameter below.
            tableMapping.ColumnMappings.Add("Cod_Auto", "Cod_Auto")
            tableMapping.ColumnMappings.Add("Codigo", "Codigo")
            tableMapping.ColumnMappings.Add("Descricao", "Descricao")
            tableMapping.ColumnMappings.Add("Categoria", "Categoria")
            tableMapping.ColumnMappings.Add("Tipo_Prod_1", "Tipo_Prod_1")
            tableMapping.ColumnMappings.Add("Tipo_Prod_2", "Tipo_Prod_2")
            tableMapping.ColumnMappings.Add("Tipo_Prod_3", "Tipo_Prod_3")
            tableMapping.ColumnMappings.Add("Tipo_Prod_4", "Tipo_Prod_4")
            tableMapping.ColumnMappings.Add("Tipo_Prod_5", "Tipo_Prod_5")
            tableMapping.ColumnMappings.Add("Tipo_Prod_6", "Tipo_Prod_6")
            tableMapping.ColumnMappings.Add("Peso", "Peso")
            tableMapping.ColumnMappings.Add("Cor", "Cor")
            tableMapping.ColumnMappings.Add("Espessura", "Espessura")
            tableMapping.ColumnMappings.Add("Recorte_X1", "Recorte_X1")
            tableMapping.ColumnMappings.Add("Recorte_Y1", "Recorte_Y1")
            tableMapping.ColumnMappings.Add("Recorte_X2", "Recorte_X2")
            tableMapping.ColumnMappings.Add("Recorte_Y2", "Recorte_Y2")
            tableMapping.ColumnMappings.Add("Distancia_Min", "Distancia_Min")
            tableMapping.ColumnMappings.Add("Molatura", "Molatura")
            tableMapping.ColumnMappings.Add("Transv_X", "Transv_X")
            tableMapping.ColumnMappings.Add("Transv_Y", "Transv_Y")
            tableMapping.ColumnMappings.Add("Desperdicio_X", "Desperdicio_X")
            tableMapping.ColumnMappings.Add("Desperdicio_Y", "Desperdicio_Y")
            tableMapping.ColumnMappings.Add("Rec_Aut_Form", "Rec_Aut_Form")
            tableMapping.ColumnMappings.Add("Ang_Rec_Aut", "Ang_Rec_Aut")
            tableMapping.ColumnMappings.Add("Armazem", "Armazem")
            tableMapping.ColumnMappings.Add("Cavalete", "Cavalete")
            tableMapping.ColumnMappings.Add("Med_X", "Med_X")
            tableMapping.ColumnMappings.Add("Med_Y", "Med_Y")
            tableMapping.ColumnMappings.Add("Transv_XY", "Transv_XY")
            tableMapping.ColumnMappings.Add("Desperdicio", "Desperdicio")
            tableMapping.ColumnMappings.Add("Notas", "Notas")
            tableMapping.ColumnMappings.Add("UM_Compra", "UM_Compra")
            tableMapping.ColumnMappings.Add("UM_Venda", "UM_Venda")
            tableMapping.ColumnMappings.Add("ModoCalculo", "ModoCalculo")
            tableMapping.ColumnMappings.Add("IVA", "IVA")
            tableMapping.ColumnMappings.Add("Fornecedor", "Fornecedor")
            tableMapping.ColumnMappings.Add("Ref_Forn", "Ref_Forn")
            tableMapping.ColumnMappings.Add("Pelicula", "Pelicula")
            tableMapping.ColumnMappings.Add("Espessura2", "Espessura2")
            tableMapping.ColumnMappings.Add("Camara", "Camara")
            tableMapping.ColumnMappings.Add("Pelicula2", "Pelicula2")
            tableMapping.ColumnMappings.Add("Espessura3", "Espessura3")
            tableMapping.ColumnMappings.Add("Existencias", "Existencias")
            tableMapping.ColumnMappings.Add("Existen_Dispon", "Existen_Dispon")
            tableMapping.ColumnMappings.Add("Existen_Encom", "Existen_Encom")
            tableMapping.ColumnMappings.Add("Existen_Min", "Existen_Min")
            tableMapping.ColumnMappings.Add("CBarras", "CBarras")
            tableMapping.ColumnMappings.Add("Modificado", "Modificado")
            tableMapping.ColumnMappings.Add("TpPeca", "TpPeca")
            tableMapping.ColumnMappings.Add("GrupoContab", "GrupoContab")
            tableMapping.ColumnMappings.Add("Move_Stock", "Move_Stock")
            tableMapping.ColumnMappings.Add("Prioritario", "Prioritario")
            tableMapping.ColumnMappings.Add("Tipo", "Tipo")
            tableMapping.ColumnMappings.Add("Quant_Etiq_Print", "Quant_Etiq_Print")
            tableMapping.ColumnMappings.Add("TpTemperado", "TpTemperado")
            tableMapping.ColumnMappings.Add("TipoProd", "TipoProd")
            tableMapping.ColumnMappings.Add("Cons_Silica", "Cons_Silica")
            tableMapping.ColumnMappings.Add("Activo", "Activo")
            tableMapping.ColumnMappings.Add("CxButylKgM", "CxButylKgM")
            tableMapping.ColumnMappings.Add("CxMontagemKgM", "CxMontagemKgM")
            tableMapping.ColumnMappings.Add("CxSilicaKgM", "CxSilicaKgM")
            tableMapping.ColumnMappings.Add("DesperdicioRetCh_X", "DesperdicioRetCh_X")
            tableMapping.ColumnMappings.Add("DesperdicioRetCh_Y", "DesperdicioRetCh_Y")
            ' The mapping must be registered before any Fill or Update, because both resolve
            ' result and row columns through it.
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            ' Deletes by key alone. A row that someone else changed after it was loaded is still
            ' deleted, and a key that no longer exists affects zero rows.
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [PRODUTOS] WHERE (([Cod_Auto] = @Original_Cod_Auto))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            ' Uses the Original version because a deleted DataRow has no Current version to read.
            ' For example, a row loaded with Cod_Auto 42 and then deleted sends 42 here.
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Cod_Auto", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Auto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            ' Inserts all columns except Cod_Auto, then selects the row back where Cod_Auto equals
            ' SCOPE_IDENTITY(), which is the identity value that this INSERT just generated. The
            ' adapter copies that returned row into the DataRow. For example, a new row saved as
            ' Cod_Auto 1057 ends up holding 1057 in place of the value the DataTable gave it.
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [PRODUTOS] ([Codigo], [Descricao], [Categoria], [Tipo_Prod_1], [Tipo_Prod_2], [Tipo_Prod_3], [Tipo_Prod_4], [Tipo_Prod_5], [Tipo_Prod_6], [Peso], [Cor], [Espessura], [Recorte_X1], [Recorte_Y1], [Recorte_X2], [Recorte_Y2], [Distancia_Min], [Molatura], [Transv_X], [Transv_Y], [Desperdicio_X], [Desperdicio_Y], [Rec_Aut_Form], [Ang_Rec_Aut], [Armazem], [Cavalete], [Med_X], [Med_Y], [Transv_XY], [Desperdicio], [Notas], [UM_Compra], [UM_Venda], [ModoCalculo], [IVA], [Fornecedor], [Ref_Forn], [Pelicula], [Espessura2], [Camara], [Pelicula2], [Espessura3], [Existencias], [Existen_Dispon], [Existen_Encom], [Existen_Min], [CBarras], [Modificado], [TpPeca], [GrupoContab], [Move_Stock], [Prioritario], [Tipo], [Quant_Etiq_Print], [TpTemperado], [TipoProd], [Cons_Silica], [Activo], [CxButylKgM], [CxMontagemKgM], [CxSilicaKgM], [DesperdicioRetCh_X], [DesperdicioRetCh_Y]) VALUES (@Codigo, @Descricao, @Categoria, @Tipo_Prod_1, @Tipo_Prod_2, @Tipo_Prod_3, @Tipo_Prod_4, @Tipo_Prod_5, @Tipo_Prod_6, @Peso, @Cor, @Espessura, @Recorte_X1, @Recorte_Y1, @Recorte_X2, @Recorte_Y2, @Distancia_Min, @Molatura, @Transv_X, @Transv_Y, @Desperdicio_X, @Desperdicio_Y, @Rec_Aut_Form, @Ang_Rec_Aut, @Armazem, @Cavalete, @Med_X, @Med_Y, @Transv_XY, @Desperdicio, @Notas, @UM_Compra, @UM_Venda, @ModoCalculo, @IVA, @Fornecedor, @Ref_Forn, @Pelicula, @Espessura2, @Camara, @Pelicula2, @Espessura3, @Existencias, @Existen_Dispon, @Existen_Encom, @Existen_Min, @CBarras, @Modificado, @TpPeca, @GrupoContab, @Move_Stock, @Prioritario, @Tipo, @Quant_Etiq_Print, @TpTemperado, @TipoProd, @Cons_Silica, @Activo, @CxButylKgM, @CxMontagemKgM, @CxSilicaKgM, @DesperdicioRetCh_X, @DesperdicioRetCh_Y);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Cod_Auto, Codigo, Descricao, Categoria, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_5, Tipo_Prod_6, Peso, Cor, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Molatura, Transv_X, Transv_Y, Desperdicio_X, Desperdicio_Y, Rec_Aut_Form, Ang_Rec_Aut, Armazem, Cavalete, Med_X, Med_Y, Transv_XY, Desperdicio, Notas, UM_Compra, UM_Venda, ModoCalculo, IVA, Fornecedor, Ref_Forn, Pelicula, Espessura2, Camara, Pelicula2, Espessura3, Existencias, Existen_Dispon, Existen_Encom, Existen_Min, CBarras, Modificado, TpPeca, GrupoContab, Move_Stock, Prioritario, Tipo, Quant_Etiq_Print, TpTemperado, TipoProd, Cons_Silica, Activo, CxButylKgM, CxMontagemKgM, CxSilicaKgM, DesperdicioRetCh_X, DesperdicioRetCh_Y FROM PRODUTOS WHERE (Cod_Auto = SCOPE_IDENTITY())"
            ' Plain SQL text. The INSERT and the SELECT are sent together as one batch, separated
            ' by a line break.
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            ' Arguments are name, SQL type, size 0 (taken from the value), input direction,
            ' precision and scale 0, source column, row version, no null-mapping flag, no fixed
            ' value, and empty XML schema strings. The Current version sends the row's present
            ' value.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Codigo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Descricao", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Descricao", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Categoria", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Categoria", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' The six Tipo_Prod flags are sent as Bit, so the DataTable's Boolean values become 0
            ' or 1.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_4", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_5", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_6", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' Float parameters carry the Double measurement and weight columns. SqlClient sends
            ' them at full double precision.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Peso", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Peso", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cor", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Espessura", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Recorte_X1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Recorte_X1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Recorte_Y1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Recorte_Y1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Recorte_X2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Recorte_X2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Recorte_Y2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Recorte_Y2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Distancia_Min", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Distancia_Min", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Molatura", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Molatura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Transv_X", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Transv_X", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Transv_Y", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Transv_Y", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Desperdicio_X", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Desperdicio_X", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Desperdicio_Y", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Desperdicio_Y", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Rec_Aut_Form", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Rec_Aut_Form", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' Ang_Rec_Aut is sent as Int, so the DataTable column must hold an integer value or
            ' DBNull.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ang_Rec_Aut", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ang_Rec_Aut", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Armazem", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Armazem", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cavalete", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cavalete", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Med_X", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Med_X", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Med_Y", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Med_Y", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Transv_XY", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Transv_XY", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' Desperdicio is a Bit flag, while Desperdicio_X and Desperdicio_Y above are Float
            ' values. The three share a name stem but differ in type.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Desperdicio", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Desperdicio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Notas", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Notas", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' UM_Compra, UM_Venda, ModoCalculo and Fornecedor are sent as Int values from the row.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UM_Compra", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UM_Compra", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UM_Venda", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UM_Venda", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ModoCalculo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ModoCalculo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IVA", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fornecedor", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fornecedor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ref_Forn", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ref_Forn", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pelicula", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pelicula", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Espessura2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Camara", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Camara", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pelicula2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pelicula2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Espessura3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' The Decimal parameters leave precision and scale at 0, so SqlClient takes them from
            ' each value it sends.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Existencias", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Existencias", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Existen_Dispon", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Existen_Dispon", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Existen_Encom", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Existen_Encom", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Existen_Min", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Existen_Min", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CBarras", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CBarras", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' Modificado is sent as VarChar text, not as a date or bit, so whatever string the row
            ' holds is stored unchanged.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Modificado", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Modificado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TpPeca", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TpPeca", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GrupoContab", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GrupoContab", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Move_Stock", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Move_Stock", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prioritario", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prioritario", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Quant_Etiq_Print", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Quant_Etiq_Print", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TpTemperado", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TpTemperado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TipoProd", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TipoProd", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' Cons_Silica and the three Cx columns below are Decimal, unlike the Float measurement
            ' columns, so they keep exact decimal digits.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cons_Silica", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cons_Silica", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Activo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Activo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CxButylKgM", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CxButylKgM", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CxMontagemKgM", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CxMontagemKgM", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CxSilicaKgM", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CxSilicaKgM", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DesperdicioRetCh_X", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DesperdicioRetCh_X", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' This is the last of 63 insert parameters, one for each column in the INSERT list.
            ' SqlClient binds them by name, so adding a column means adding it to the SQL text and
            ' here together.
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DesperdicioRetCh_Y", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DesperdicioRetCh_Y", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            ' Writes all 63 non-key columns where Cod_Auto equals the row's original key, then
            ' selects the row back by its current key so that server-side changes land in the
            ' DataRow. For example, editing Descricao on row 42 sets every column of row 42 and
            ' reloads it. If the row was deleted by someone else, zero rows are affected and
            ' Update raises DBConcurrencyException.
            Me._adapter.UpdateCommand.CommandText = "UPDATE [PRODUTOS] SET [Codigo] = @Codigo, [Descricao] = @Descricao, [Categoria] = @Categoria, [Tipo_Prod_1] = @Tipo_Prod_1, [Tipo_Prod_2] = @Tipo_Prod_2, [Tipo_Prod_3] = @Tipo_Prod_3, [Tipo_Prod_4] = @Tipo_Prod_4, [Tipo_Prod_5] = @Tipo_Prod_5, [Tipo_Prod_6] = @Tipo_Prod_6, [Peso] = @Peso, [Cor] = @Cor, [Espessura] = @Espessura, [Recorte_X1] = @Recorte_X1, [Recorte_Y1] = @Recorte_Y1, [Recorte_X2] = @Recorte_X2, [Recorte_Y2] = @Recorte_Y2, [Distancia_Min] = @Distancia_Min, [Molatura] = @Molatura, [Transv_X] = @Transv_X, [Transv_Y] = @Transv_Y, [Desperdicio_X] = @Desperdicio_X, [Desperdicio_Y] = @Desperdicio_Y, [Rec_Aut_Form] = @Rec_Aut_Form, [Ang_Rec_Aut] = @Ang_Rec_Aut, [Armazem] = @Armazem, [Cavalete] = @Cavalete, [Med_X] = @Med_X, [Med_Y] = @Med_Y, [Transv_XY] = @Transv_XY, [Desperdicio] = @Desperdicio, [Notas] = @Notas, [UM_Compra] = @UM_Compra, [UM_Venda] = @UM_Venda, [ModoCalculo] = @ModoCalculo, [IVA] = @IVA, [Fornecedor] = @Fornecedor, [Ref_Forn] = @Ref_Forn, [Pelicula] = @Pelicula, [Espessura2] = @Espessura2, [Camara] = @Camara, [Pelicula2] = @Pelicula2, [Espessura3] = @Espessura3, [Existencias] = @Existencias, [Existen_Dispon] = @Existen_Dispon, [Existen_Encom] = @Existen_Encom, [Existen_Min] = @Existen_Min, [CBarras] = @CBarras, [Modificado] = @Modificado, [TpPeca] = @TpPeca, [GrupoContab] = @GrupoContab, [Move_Stock] = @Move_Stock, [Prioritario] = @Prioritario, [Tipo] = @Tipo, [Quant_Etiq_Print] = @Quant_Etiq_Print, [TpTemperado] = @TpTemperado, [TipoProd] = @TipoProd, [Cons_Silica] = @Cons_Silica, [Activo] = @Activo, [CxButylKgM] = @CxButylKgM, [CxMontagemKgM] = @CxMontagemKgM, [CxSilicaKgM] = @CxSilicaKgM, [DesperdicioRetCh_X] = @DesperdicioRetCh_X, [DesperdicioRetCh_Y] = @DesperdicioRetCh_Y WHERE (([Cod_Auto] = @Original_Cod_Auto));"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT Cod_Auto, Codigo, Descricao, Categoria, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_5, Tipo_Prod_6, Peso, Cor, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Molatura, Transv_X, Transv_Y, Desperdicio_X, Desperdicio_Y, Rec_Aut_Form, Ang_Rec_Aut, Armazem, Cavalete, Med_X, Med_Y, Transv_XY, Desperdicio, Notas, UM_Compra, UM_Venda, ModoCalculo, IVA, Fornecedor, Ref_Forn, Pelicula, Espessura2, Camara, Pelicula2, Espessura3, Existencias, Existen_Dispon, Existen_Encom, Existen_Min, CBarras, Modificado, TpPeca, GrupoContab, Move_Stock, Prioritario, Tipo, Quant_Etiq_Print, TpTemperado, TipoProd, Cons_Silica, Activo, CxButylKgM, CxMontagemKgM, CxSilicaKgM, DesperdicioRetCh_X, DesperdicioRetCh_Y FROM PRODUTOS WHERE (Cod_Auto = @Cod_Auto)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            ' The SET parameters use the Current version, so the edited values are sent and the
            ' earlier values are ignored.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Codigo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Descricao", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Descricao", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Categoria", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Categoria", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_1", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_2", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_3", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_4", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_4", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_5", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_5", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo_Prod_6", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo_Prod_6", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Peso", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Peso", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cor", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Espessura", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Recorte_X1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Recorte_X1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Recorte_Y1", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Recorte_Y1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Recorte_X2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Recorte_X2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Recorte_Y2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Recorte_Y2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Distancia_Min", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Distancia_Min", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Molatura", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Molatura", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Transv_X", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Transv_X", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Transv_Y", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Transv_Y", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Desperdicio_X", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Desperdicio_X", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Desperdicio_Y", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Desperdicio_Y", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Rec_Aut_Form", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Rec_Aut_Form", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ang_Rec_Aut", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ang_Rec_Aut", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Armazem", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Armazem", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cavalete", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cavalete", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Med_X", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Med_X", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Med_Y", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Med_Y", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Transv_XY", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Transv_XY", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Desperdicio", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Desperdicio", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Notas", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Notas", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UM_Compra", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UM_Compra", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@UM_Venda", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "UM_Venda", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ModoCalculo", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "ModoCalculo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@IVA", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "IVA", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Fornecedor", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Fornecedor", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ref_Forn", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ref_Forn", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pelicula", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pelicula", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Espessura2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Camara", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Camara", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Pelicula2", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Pelicula2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Espessura3", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Espessura3", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Existencias", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Existencias", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Existen_Dispon", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Existen_Dispon", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Existen_Encom", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Existen_Encom", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Existen_Min", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Existen_Min", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CBarras", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CBarras", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Modificado", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Modificado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TpPeca", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TpPeca", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@GrupoContab", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "GrupoContab", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Move_Stock", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Move_Stock", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Prioritario", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Prioritario", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Tipo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Tipo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Quant_Etiq_Print", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Quant_Etiq_Print", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TpTemperado", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TpTemperado", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@TipoProd", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "TipoProd", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cons_Silica", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cons_Silica", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Activo", Global.System.Data.SqlDbType.Bit, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Activo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CxButylKgM", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CxButylKgM", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CxMontagemKgM", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CxMontagemKgM", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@CxSilicaKgM", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "CxSilicaKgM", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DesperdicioRetCh_X", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DesperdicioRetCh_X", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DesperdicioRetCh_Y", Global.System.Data.SqlDbType.Decimal, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "DesperdicioRetCh_Y", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' Locates the row by the key it had when it was loaded, through the Original version.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_Cod_Auto", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Auto", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            ' Feeds the trailing SELECT with the row's current key. It matches the original key
            ' unless Cod_Auto itself was changed in the DataRow.
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Cod_Auto", Global.System.Data.SqlDbType.BigInt, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Cod_Auto", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitConnection()
            ' The connection is only created here. Fill opens a closed connection and closes it
            ' again afterwards, so nothing is held open between calls.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            ' The connection string is copied once. Changing the setting later does not affect an
            ' existing instance unless Connection is assigned again.
            Me._connection.ConnectionString = Global.Brirobex.My.MySettings.Default.BrirobexConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitCommandCollection()
            ' An array declared with upper bound 6 has seven slots, 0 to 6, one for each query
            ' below.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(6) {}
            ' Command 0 selects every column of every row. Fill and GetData use it.
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT Cod_Auto, Codigo, Descricao, Categoria, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_5, Tipo_Prod_6, Peso, Cor, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Molatura, Transv_X, Transv_Y, Desperdicio_X, Desperdicio_Y, Rec_Aut_Form, Ang_Rec_Aut, Armazem, Cavalete, Med_X, Med_Y, Transv_XY, Desperdicio, Notas, UM_Compra, UM_Venda, ModoCalculo, IVA, Fornecedor, Ref_Forn, Pelicula, Espessura2, Camara, Pelicula2, Espessura3, Existencias, Existen_Dispon, Existen_Encom, Existen_Min, CBarras, Modificado, TpPeca, GrupoContab, Move_Stock, Prioritario, Tipo, Quant_Etiq_Print, TpTemperado, TipoProd, Cons_Silica, Activo, CxButylKgM, CxMontagemKgM, CxSilicaKgM, DesperdicioRetCh_X, DesperdicioRetCh_Y FROM PRODUTOS"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            ' Command 1 keeps only rows whose Tipo_Prod_1 bit is 1. It takes no parameters and is
            ' used by FillByVidro.
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT Cod_Auto, Codigo, Descricao, Categoria, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_5, Tipo_Prod_6, Peso, Cor, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Molatura, Transv_X, Transv_Y, Desperdicio_X, Desperdicio_Y, Rec_Aut_Form, Ang_Rec_Aut, Armazem, Cavalete, Med_X, Med_Y, Transv_XY, Desperdicio, Notas, UM_Compra, UM_Venda, ModoCalculo, IVA, Fornecedor, Ref_Forn, Pelicula, Espessura2, Camara, Pelicula2, Espessura3, Existencias, Existen_Dispon, Existen_Encom, Existen_Min, CBarras, Modificado, TpPeca, GrupoContab, Move_Stock, Prioritario, Tipo, Quant_Etiq_Print, TpTemperado, TipoProd, Cons_Silica, Activo, CxButylKgM, CxMontagemKgM, CxSilicaKgM, DesperdicioRetCh_X, DesperdicioRetCh_Y FROM PRODUTOS WHERE (Tipo_Prod_1 = 1)"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            ' Command 2 applies LIKE without adding a wildcard, so the caller supplies the
            ' pattern. "AB%" matches every code that starts with AB, while "AB" matches only the
            ' code AB itself.
            Me._commandCollection(2).CommandText = "SELECT Cod_Auto, Codigo, Descricao, Categoria, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_5, Tipo_Prod_6, Peso, Cor, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Molatura, Transv_X, Transv_Y, Desperdicio_X, Desperdicio_Y, Rec_Aut_Form, Ang_Rec_Aut, Armazem, Cavalete, Med_X, Med_Y, Transv_XY, Desperdicio, Notas, UM_Compra, UM_Venda, ModoCalculo, IVA, Fornecedor, Ref_Forn, Pelicula, Espessura2, Camara, Pelicula2, Espessura3, Existencias, Existen_Dispon, Existen_Encom, Existen_Min, CBarras, Modificado, TpPeca, GrupoContab, Move_Stock, Prioritario, Tipo, Quant_Etiq_Print, TpTemperado, TipoProd, Cons_Silica, Activo, CxButylKgM, CxMontagemKgM, CxSilicaKgM, DesperdicioRetCh_X, DesperdicioRetCh_Y FROM PRODUTOS WHERE (Codigo LIKE @Codigo)"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            ' The single parameter is at position 0, which FillByCodigo writes to.
            Me._commandCollection(2).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Codigo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            ' Command 3 matches Descricao with a caller-supplied LIKE pattern. "%X%", for example,
            ' finds descriptions that contain X anywhere.
            Me._commandCollection(3).CommandText = "SELECT Cod_Auto, Codigo, Descricao, Categoria, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_5, Tipo_Prod_6, Peso, Cor, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Molatura, Transv_X, Transv_Y, Desperdicio_X, Desperdicio_Y, Rec_Aut_Form, Ang_Rec_Aut, Armazem, Cavalete, Med_X, Med_Y, Transv_XY, Desperdicio, Notas, UM_Compra, UM_Venda, ModoCalculo, IVA, Fornecedor, Ref_Forn, Pelicula, Espessura2, Camara, Pelicula2, Espessura3, Existencias, Existen_Dispon, Existen_Encom, Existen_Min, CBarras, Modificado, TpPeca, GrupoContab, Move_Stock, Prioritario, Tipo, Quant_Etiq_Print, TpTemperado, TipoProd, Cons_Silica, Activo, CxButylKgM, CxMontagemKgM, CxSilicaKgM, DesperdicioRetCh_X, DesperdicioRetCh_Y FROM PRODUTOS WHERE (Descricao LIKE @Descricao)"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Descricao", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Descricao", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            ' Command 4 compares Categoria with plain equality, so wildcard characters in the
            ' argument are taken literally.
            Me._commandCollection(4).CommandText = "SELECT Cod_Auto, Codigo, Descricao, Categoria, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_5, Tipo_Prod_6, Peso, Cor, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Molatura, Transv_X, Transv_Y, Desperdicio_X, Desperdicio_Y, Rec_Aut_Form, Ang_Rec_Aut, Armazem, Cavalete, Med_X, Med_Y, Transv_XY, Desperdicio, Notas, UM_Compra, UM_Venda, ModoCalculo, IVA, Fornecedor, Ref_Forn, Pelicula, Espessura2, Camara, Pelicula2, Espessura3, Existencias, Existen_Dispon, Existen_Encom, Existen_Min, CBarras, Modificado, TpPeca, GrupoContab, Move_Stock, Prioritario, Tipo, Quant_Etiq_Print, TpTemperado, TipoProd, Cons_Silica, Activo, CxButylKgM, CxMontagemKgM, CxSilicaKgM, DesperdicioRetCh_X, DesperdicioRetCh_Y FROM PRODUTOS WHERE (Categoria = @Categoria)"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Categoria", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Categoria", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            ' Command 5 appends '%' to the code on the server, making it a prefix search, and
            ' applies upper limits to both sizes. With Codigo "P", Armazem "A", MaxX 2000 and MaxY
            ' 1500, it returns rows whose code starts with P, stored in A, with Med_X up to 2000
            ' and Med_Y up to 1500.
            Me._commandCollection(5).CommandText = "SELECT Cod_Auto, Codigo, Descricao, Categoria, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_5, Tipo_Prod_6, Peso, Cor, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Molatura, Transv_X, Transv_Y, Desperdicio_X, Desperdicio_Y, Rec_Aut_Form, Ang_Rec_Aut, Armazem, Cavalete, Med_X, Med_Y, Transv_XY, Desperdicio, Notas, UM_Compra, UM_Venda, ModoCalculo, IVA, Fornecedor, Ref_Forn, Pelicula, Espessura2, Camara, Pelicula2, Espessura3, Existencias, Existen_Dispon, Existen_Encom, Existen_Min, CBarras, Modificado, TpPeca, GrupoContab, Move_Stock, Prioritario, Tipo, Quant_Etiq_Print, TpTemperado, TipoProd, Cons_Silica, Activo, CxButylKgM, CxMontagemKgM, CxSilicaKgM, DesperdicioRetCh_X, DesperdicioRetCh_Y FROM PRODUTOS WHERE (Codigo LIKE @Codigo + '%') AND (Armazem = @Armazem) AND (Med_X <= @MaxX) AND (Med_Y <= @MaxY)"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            ' Parameter positions 0 to 3 are Codigo, Armazem, MaxX and MaxY. FillByProdLoteMedidas
            ' sets them by position, so their order here must not change.
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Codigo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Armazem", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Armazem", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            ' MaxX and MaxY are Float, matching the Double arguments. The limits are inclusive
            ' because the query uses <=.
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MaxX", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Med_X", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(5).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MaxY", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Med_Y", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(6) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(6).Connection = Me.Connection
            ' Command 6 is command 5 with an extra exact match on Ref_Forn, so it returns a subset
            ' of what command 5 returns for the same other arguments.
            Me._commandCollection(6).CommandText = "SELECT Cod_Auto, Codigo, Descricao, Categoria, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_5, Tipo_Prod_6, Peso, Cor, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Molatura, Transv_X, Transv_Y, Desperdicio_X, Desperdicio_Y, Rec_Aut_Form, Ang_Rec_Aut, Armazem, Cavalete, Med_X, Med_Y, Transv_XY, Desperdicio, Notas, UM_Compra, UM_Venda, ModoCalculo, IVA, Fornecedor, Ref_Forn, Pelicula, Espessura2, Camara, Pelicula2, Espessura3, Existencias, Existen_Dispon, Existen_Encom, Existen_Min, CBarras, Modificado, TpPeca, GrupoContab, Move_Stock, Prioritario, Tipo, Quant_Etiq_Print, TpTemperado, TipoProd, Cons_Silica, Activo, CxButylKgM, CxMontagemKgM, CxSilicaKgM, DesperdicioRetCh_X, DesperdicioRetCh_Y FROM PRODUTOS WHERE (Ref_Forn = @Ref_Forn) AND (Codigo LIKE @Codigo + '%') AND (Armazem = @Armazem) AND (Med_X <= @MaxX) AND (Med_Y <= @MaxY)"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            ' Positions 0 to 4 are Ref_Forn, Codigo, Armazem, MaxX and MaxY, in the order
            ' FillByProdLoteMedidasFor assigns them.
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Ref_Forn", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Ref_Forn", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Codigo", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Codigo", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Armazem", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Armazem", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MaxX", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Med_X", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(6).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MaxY", Global.System.Data.SqlDbType.Float, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "Med_Y", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As BrirobexDataset.PRODUTOSDataTable) As Integer
            ' Points the shared adapter at the unfiltered query. Each Fill method reassigns
            ' SelectCommand before filling, so no earlier choice carries over.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' Clearing happens after the command is chosen but before the query runs, so a failing
            ' query still leaves the table empty.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' Returns the number of rows added or refreshed by the adapter. An empty PRODUTOS
            ' table gives 0.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As BrirobexDataset.PRODUTOSDataTable
            ' Uses the same unfiltered command as Fill, but loads it into a table it creates
            ' itself.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' A new table is always empty, so ClearBeforeFill is not consulted here.
            Dim dataTable As BrirobexDataset.PRODUTOSDataTable = New BrirobexDataset.PRODUTOSDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByVidro(ByVal dataTable As BrirobexDataset.PRODUTOSDataTable) As Integer
            ' Uses command 1, so only rows with Tipo_Prod_1 set are loaded.
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByCodigo(ByVal dataTable As BrirobexDataset.PRODUTOSDataTable, ByVal Codigo As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            ' A Nothing argument is sent as DBNull, that is SQL NULL. LIKE NULL never evaluates to
            ' true, so no rows are loaded. An empty string matches only empty codes.
            If (Codigo Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                ' The string goes in unchanged as the LIKE pattern. Any % or _ it contains acts as
                ' a wildcard.
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Codigo,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            ' The count tells the caller whether the pattern matched anything. It is 0 when
            ' nothing matched.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByDescricao(ByVal dataTable As BrirobexDataset.PRODUTOSDataTable, ByVal Descricao As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            ' As with the code search, Nothing becomes NULL and yields no rows, and the caller's
            ' text is used as the pattern without an added wildcard.
            If (Descricao Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Descricao,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByCategoria(ByVal dataTable As BrirobexDataset.PRODUTOSDataTable, ByVal Categoria As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            ' Nothing becomes NULL, and under SQL Server's default null handling Categoria = NULL
            ' matches no rows. Rows whose Categoria is NULL cannot be found this way.
            If (Categoria Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Categoria,String)
            End If
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByProdLoteMedidas(ByVal dataTable As BrirobexDataset.PRODUTOSDataTable, ByVal Codigo As String, ByVal Armazem As String, ByVal MaxX As Double, ByVal MaxY As Double) As Integer
            ' Uses command 5, whose four parameters are written by position below.
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            ' A Nothing code becomes NULL. NULL plus '%' is NULL under the default settings, so no
            ' rows match. An empty string gives the pattern '%', which matches every code.
            If (Codigo Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Codigo,String)
            End If
            ' Armazem uses equality, so a Nothing warehouse matches no rows.
            If (Armazem Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Armazem,String)
            End If
            ' The limits are Double values and cannot be Nothing, so they are always sent. Passing
            ' 0 keeps only rows whose measure is at most 0.
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(MaxX,Double)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(MaxY,Double)
            ' Clearing comes after all parameters are set. An exception while setting them leaves
            ' the table as it was.
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillByProdLoteMedidasFor(ByVal dataTable As BrirobexDataset.PRODUTOSDataTable, ByVal Ref_Forn As String, ByVal Codigo As String, ByVal Armazem As String, ByVal MaxX As Double, ByVal MaxY As Double) As Integer
            ' Uses command 6, whose five parameters are written by position below.
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            ' Ref_Forn compares by equality, so Nothing or a reference that no row has yields an
            ' empty result.
            If (Ref_Forn Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(Ref_Forn,String)
            End If
            ' Same prefix rule as the lot search: Nothing yields no rows and an empty string
            ' matches every code.
            If (Codigo Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(Codigo,String)
            End If
            If (Armazem Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(Armazem,String)
            End If
            ' Positions 3 and 4 hold the size limits. They come after the three strings because
            ' Ref_Forn takes position 0.
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(MaxX,Double)
            Me.Adapter.SelectCommand.Parameters(4).Value = CType(MaxY,Double)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As BrirobexDataset.PRODUTOSDataTable) As Integer
            ' For each row, the adapter runs the insert, update or delete command that matches its
            ' RowState and skips unchanged rows. It returns the number of rows written. A command
            ' that affects zero rows raises DBConcurrencyException.
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As BrirobexDataset) As Integer
            ' Saves only the dataset's PRODUTOS table. Other tables in the dataset are left
            ' untouched.
            Return Me.Adapter.Update(dataSet, "PRODUTOS")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            ' Wraps the single row in a one-element array, so it follows the same path as the
            ' array overload. The result is 1 when the row was written and 0 when it had no
            ' changes.
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            ' Only the given rows are saved, whatever else has changed in their table. An empty
            ' array writes nothing and returns 0.
            Return Me.Adapter.Update(dataRows)
        End Function
    End Class
    
End Namespace
