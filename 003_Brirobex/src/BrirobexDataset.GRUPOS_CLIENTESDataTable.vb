' Define two strongly typed ADO.NET tables inside BrirobexDataset: GRUPOS_CLIENTES, keyed by an
' auto-numbered integer Codigo, and TIPO_MOEDA, keyed by a short string Codigo with description,
' Bandeira, Pais and decimal Cambio columns. A table gets its columns and primary-key constraint
' from InitClass when first built. It reattaches its column fields with InitVars after Clone or
' deserialization, because those paths build the schema without InitClass. Rows are created
' through NewRowFromBuilder, so every row is the typed row class. The OnRow overrides forward base
' row events as typed events. GetTypedTableSchema supplies the XML schema for serialization and
' adds the dataset schema to a schema set only when no identical copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GRUPOS_CLIENTESDataTable
        Inherits Global.System.Data.TypedTableBase(Of GRUPOS_CLIENTESRow)
        
        ''' <summary>
        ''' Raised from OnRowDeleting, before the row is marked deleted, and only when at least one
        ''' handler is attached.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GRUPOS_CLIENTESRowDeleting As GRUPOS_CLIENTESRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted, after the row has been marked deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GRUPOS_CLIENTESRowDeleted As GRUPOS_CLIENTESRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddGRUPOS_CLIENTESRow(ByVal row As GRUPOS_CLIENTESRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddGRUPOS_CLIENTESRow(ByVal Descricao As String) As GRUPOS_CLIENTESRow
            ' NewRow goes through NewRowFromBuilder, so the cast to the typed row always succeeds.
            Dim rowGRUPOS_CLIENTESRow As GRUPOS_CLIENTESRow = CType(Me.NewRow,GRUPOS_CLIENTESRow)
            ' Codigo is passed as Nothing so the AutoIncrement column supplies the key. With
            ' seed -1 and step -1, the first row gets -1, the next -2, and so on. A Descricao
            ' longer than 20 characters is rejected by MaxLength when the row is filled.
            Dim columnValuesArray() As Object = New Object() {Nothing, Descricao}
            rowGRUPOS_CLIENTESRow.ItemArray = columnValuesArray
            ' Adding the row enforces the primary-key constraint and raises the row-changing and
            ' row-changed events through the overrides below.
            Me.Rows.Add(rowGRUPOS_CLIENTESRow)
            Return rowGRUPOS_CLIENTESRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo(ByVal Codigo As Integer) As GRUPOS_CLIENTESRow
            ' Rows.Find needs a primary key, which the UniqueConstraint in InitClass supplies on
            ' Codigo. Nothing is returned when no row matches. On a new table filled only through
            ' the typed Add, FindByCodigo(-1) returns the first row added.
            Return CType(Me.Rows.Find(New Object() {Codigo}),GRUPOS_CLIENTESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' MyBase.Clone builds the copy through CreateInstance and copies the schema, but it
            ' does not run InitClass. InitVars must rebind the column fields by name, or the
            ' copy's column fields would stay Nothing.
            Dim cln As GRUPOS_CLIENTESDataTable = CType(MyBase.Clone,GRUPOS_CLIENTESDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Factory used by the base Clone and Copy, so copies come back as this typed table
            ' rather than a plain DataTable.
            Return New GRUPOS_CLIENTESDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' Looks columns up by name, so the names must match the ones InitClass creates. A
            ' missing name leaves the field Nothing.
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnDescricao = MyBase.Columns("Descricao")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' Columns are added before the constraint that refers to them. The constraint needs
            ' Codigo to already be in the table.
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnDescricao = New Global.System.Data.DataColumn("Descricao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescricao)
            ' The final True makes Codigo the primary key, which FindByCodigo relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo}, true))
            Me.columnCodigo.AutoIncrement = true
            Me.columnCodigo.AutoIncrementSeed = -1
            Me.columnCodigo.AutoIncrementStep = -1
            Me.columnCodigo.AllowDBNull = false
            ' Once a row is in the table, its Codigo cannot be changed through the row. The value
            ' comes only from the auto-increment.
            Me.columnCodigo.ReadOnly = true
            Me.columnCodigo.Unique = true
            ' Descricao values longer than 20 characters are rejected when set.
            Me.columnDescricao.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewGRUPOS_CLIENTESRow() As GRUPOS_CLIENTESRow
            ' The row is returned detached. It joins the table only when passed to
            ' AddGRUPOS_CLIENTESRow or added to Rows.
            Return CType(Me.NewRow,GRUPOS_CLIENTESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Called by the base NewRow, which is how every row this table creates becomes a
            ' GRUPOS_CLIENTESRow.
            Return New GRUPOS_CLIENTESRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base table which typed row class it holds.
            Return GetType(GRUPOS_CLIENTESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first, so the untyped DataTable event fires before the typed one.
            ' The Nothing check skips building event arguments when no handler is attached.
            MyBase.OnRowChanged(e)
            If (Not (Me.GRUPOS_CLIENTESRowChangedEvent) Is Nothing) Then
                RaiseEvent GRUPOS_CLIENTESRowChanged(Me, New GRUPOS_CLIENTESRowChangeEvent(CType(e.Row,GRUPOS_CLIENTESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Fires before a change is committed. The base runs first, then typed handlers see the
            ' same row and action.
            MyBase.OnRowChanging(e)
            If (Not (Me.GRUPOS_CLIENTESRowChangingEvent) Is Nothing) Then
                RaiseEvent GRUPOS_CLIENTESRowChanging(Me, New GRUPOS_CLIENTESRowChangeEvent(CType(e.Row,GRUPOS_CLIENTESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Follows the same pattern for deletions: base event first, then the typed event if
            ' anyone listens.
            MyBase.OnRowDeleted(e)
            If (Not (Me.GRUPOS_CLIENTESRowDeletedEvent) Is Nothing) Then
                RaiseEvent GRUPOS_CLIENTESRowDeleted(Me, New GRUPOS_CLIENTESRowChangeEvent(CType(e.Row,GRUPOS_CLIENTESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' A handler that throws here stops the deletion, since this runs before the row is
            ' marked deleted.
            MyBase.OnRowDeleting(e)
            If (Not (Me.GRUPOS_CLIENTESRowDeletingEvent) Is Nothing) Then
                RaiseEvent GRUPOS_CLIENTESRowDeleting(Me, New GRUPOS_CLIENTESRowChangeEvent(CType(e.Row,GRUPOS_CLIENTESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveGRUPOS_CLIENTESRow(ByVal row As GRUPOS_CLIENTESRow)
            ' Rows.Remove takes the row out of the table at once, unlike row.Delete, which only
            ' marks it deleted until AcceptChanges.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the XML schema type that represents this table during serialization. The type
            ' is returned whether or not the dataset schema is added to xs.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh dataset is created only to read its Namespace and serializable schema.
            Dim ds As BrirobexDataset = New BrirobexDataset()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The sequence allows zero or more elements from the XML Schema namespace (MaxOccurs
            ' is Decimal.MaxValue), followed by exactly one diffgram element, both validated
            ' loosely.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Fixed attributes record the dataset namespace and the table type name on the
            ' generated type.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "GRUPOS_CLIENTESDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If xs already holds schemas for the dataset's target namespace, each one is compared
            ' byte for byte with the dataset schema to avoid adding a duplicate.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is serialized once into s1 and reused for every
                    ' comparison.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is cleared before each candidate, so bytes from an earlier schema
                        ' cannot affect the comparison.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different serialized length cannot be identical, so the byte
                        ' loop is skipped for them.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' The empty loop advances both streams together and stops at the first
                            ' differing byte or at the end of s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means every byte matched, so the identical
                            ' schema is already in xs. The type is returned without adding it
                            ' again; a second call with the same set takes this path.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on the early return and on an
                    ' exception, as well as after a normal finish.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has no schema for the namespace or none matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class TIPO_MOEDADataTable
        Inherits Global.System.Data.TypedTableBase(Of TIPO_MOEDARow)
        
        ''' <summary>
        ''' The five column fields are set by InitClass or InitVars and exposed through the Column
        ''' properties below.
        ''' </summary>
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnDescricao As Global.System.Data.DataColumn
        
        Private columnBandeira As Global.System.Data.DataColumn
        
        Private columnPais As Global.System.Data.DataColumn
        
        Private columnCambio As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            ' BeginInit and EndInit bracket the schema build so the table is in initialization
            ' mode while columns and constraints are added.
            MyBase.New
            Me.TableName = "TIPO_MOEDA"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source overrides its
            ' DataSet's value. Otherwise this table keeps inheriting them.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names rather than by reference.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores columns from the serialized data, so InitVars only has
            ' to rebind the fields.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodigoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescricaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BandeiraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBandeira
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPais
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CambioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCambio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, including rows marked deleted but not yet removed by
                ' AcceptChanges.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As TIPO_MOEDARow
            Get
                ' The index follows the order of Rows. An out-of-range index throws instead of
                ' returning Nothing.
                Return CType(Me.Rows(index),TIPO_MOEDARow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddTIPO_MOEDARow(ByVal row As TIPO_MOEDARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddTIPO_MOEDARow(ByVal Codigo As String, ByVal Descricao As String, ByVal Bandeira As String, ByVal parentPAISESRowByFK__TIPO_MOEDA__Pais__014935CB As PAISESRow, ByVal Cambio As Decimal) As TIPO_MOEDARow
            ' Codigo is supplied by the caller, because this table has no auto-increment. A
            ' Nothing Codigo fails AllowDBNull, and one longer than 3 characters fails MaxLength.
            Dim rowTIPO_MOEDARow As TIPO_MOEDARow = CType(Me.NewRow,TIPO_MOEDARow)
            ' The Pais slot stays Nothing unless a parent row is given, which leaves Pais null for
            ' that row.
            Dim columnValuesArray() As Object = New Object() {Codigo, Descricao, Bandeira, Nothing, Cambio}
            If (Not (parentPAISESRowByFK__TIPO_MOEDA__Pais__014935CB) Is Nothing) Then
                ' Pais is taken from the parent PAISES row's column at index 1, by position rather
                ' than by name. If that column holds X, the new row's Pais is X.
                columnValuesArray(3) = parentPAISESRowByFK__TIPO_MOEDA__Pais__014935CB(1)
            End If
            rowTIPO_MOEDARow.ItemArray = columnValuesArray
            ' A Codigo already used by another row breaks the primary-key constraint and the add
            ' fails.
            Me.Rows.Add(rowTIPO_MOEDARow)
            Return rowTIPO_MOEDARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo(ByVal Codigo As String) As TIPO_MOEDARow
            ' String keys are matched under the table's CaseSensitive setting. Nothing is returned
            ' when no row has this Codigo.
            Return CType(Me.Rows.Find(New Object() {Codigo}),TIPO_MOEDARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The clone is built through CreateInstance, so its column fields must be rebound by
            ' InitVars, as in the other table.
            Dim cln As TIPO_MOEDADataTable = CType(MyBase.Clone,TIPO_MOEDADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TIPO_MOEDADataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            ' Each name must match a column created in InitClass or a missing field stays Nothing.
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnDescricao = MyBase.Columns("Descricao")
            Me.columnBandeira = MyBase.Columns("Bandeira")
            Me.columnPais = MyBase.Columns("Pais")
            Me.columnCambio = MyBase.Columns("Cambio")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            ' Only Codigo is made non-null here. Descricao, Bandeira, Pais and Cambio accept null,
            ' and Cambio has no length or range limit.
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnDescricao = New Global.System.Data.DataColumn("Descricao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescricao)
            Me.columnBandeira = New Global.System.Data.DataColumn("Bandeira", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBandeira)
            Me.columnPais = New Global.System.Data.DataColumn("Pais", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPais)
            Me.columnCambio = New Global.System.Data.DataColumn("Cambio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCambio)
            ' The True flag makes Codigo the primary key, which FindByCodigo and duplicate
            ' detection depend on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo}, true))
            Me.columnCodigo.AllowDBNull = false
            Me.columnCodigo.Unique = true
            ' Codigo is limited to 3 characters, and the other string columns are limited to the
            ' lengths that follow.
            Me.columnCodigo.MaxLength = 3
            Me.columnDescricao.MaxLength = 20
            Me.columnBandeira.MaxLength = 250
            Me.columnPais.MaxLength = 30
        End Sub
        
    End Class
    
End Class
