' Supplies strongly typed ADO.NET table classes nested in BrirobexDataset: the XML schema hook for
' CutDataTable, the complete PieceDataTable, and constructors plus one column accessor for
' AGRAVAMENTOS_LINHADataTable. A freshly built table creates its columns once in InitClass. When
' the columns come from serialization or cloning, InitVars rebinds the cached column fields to
' them, so the typed accessors refer to the table's own DataColumn objects. Row creation flows
' through NewRow into NewRowFromBuilder, which is what lets the casts to PieceRow succeed. Base
' row notifications are relayed as typed events, and each GetTypedTableSchema method describes its
' table to XML serialization while adding the dataset schema to the caller's set unless a
' byte-identical copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CutDataTable
        Inherits Global.System.Data.TypedTableBase(Of CutRow)
        
        ''' <summary>
        ''' Describes the cut table to XML serialization. It returns a complex type made of two
        ''' wildcard elements and two fixed attributes, and as a side effect makes sure the
        ''' dataset's own schema is present in xs. The returned type lists none of the table's
        ''' columns; those live in the dataset schema that the namespace attribute points to.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway dataset instance, created only to read its Namespace and generate its
            ' schema; no data is put in it.
            Dim ds As BrirobexDataset = New BrirobexDataset()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' First wildcard: XML Schema elements occurring from zero up to Decimal.MaxValue
            ' times, which serves as unbounded, so an inline schema may precede the data.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Second wildcard: the diffgram element, required because MinOccurs is 1; Lax
            ' processing validates it only where a matching declaration is known.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Fixed to the dataset's namespace so a reader can locate the dataset schema that
            ' defines the table's columns.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' The fixed type name tells the reader which typed table the element belongs to.
            attribute2.FixedValue = "CutDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' A duplicate check is needed only when xs already holds a schema with the same target
            ' namespace; otherwise control falls straight through to the Add below.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The generated schema is serialized once into s1; each candidate from xs is
                    ' then serialized into s2 for comparison.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Clearing s2 drops the previous candidate's bytes, so the length test
                        ' below measures only the current candidate.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different byte lengths cannot match, so the byte walk is
                        ' skipped for them.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Walks both streams until s1 is exhausted or a pair of bytes differs.
                            ' ReadByte advances both streams before the comparison. A mismatch at
                            ' index 37 of a 500-byte schema therefore leaves Position at 38, which
                            ' differs from 500, so that candidate is rejected.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 means the candidate matched, so the type is
                            ' returned without adding a second copy of the schema to xs.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Finally also runs on the early Return, so both memory streams are closed on
                    ' every exit path.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no byte-identical schema was found. A
            ' non-matching schema with the same namespace stays in the set beside the one added
            ' here.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class PieceDataTable
        Inherits Global.System.Data.TypedTableBase(Of PieceRow)
        
        ''' <summary>
        ''' Cached DataColumn references, one per column. InitClass sets them for a new table and
        ''' InitVars sets them when the columns already exist; the typed properties below only
        ''' return them.
        ''' </summary>
        Private columnID_Piece As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Holds the parent key copied from a SheetInfo row by AddPieceRow; it may stay null, since
        ''' no AllowDBNull restriction is placed on it.
        ''' </summary>
        Private columnId_SheetInfo As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Num is filled by the table itself through auto-increment; see InitClass.
        ''' </summary>
        Private columnNum As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' TopX, TopY, BottomX and BottomY are plain Integer columns; the code imposes no range or
        ''' ordering between top and bottom values.
        ''' </summary>
        Private columnTopX As Global.System.Data.DataColumn
        
        Private columnTopY As Global.System.Data.DataColumn
        
        Private columnBottomX As Global.System.Data.DataColumn
        
        Private columnBottomY As Global.System.Data.DataColumn
        
        Private columnDemandIndex As Global.System.Data.DataColumn
        
        Private columnExternalIndex As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty Piece table with its full column set. BeginInit and EndInit bracket
        ''' InitClass so the columns and constraint are applied as one initialization.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Piece"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Builds a table that copies another table's table-level settings. CaseSensitive, Locale
        ''' and Namespace are copied only when they differ from the source's dataset, so values that
        ''' merely follow the dataset stay inherited. The source must belong to a DataSet, since
        ''' table.DataSet is read directly. No columns are created here, and the column fields stay
        ''' Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names rather than by reference.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Deserialization constructor: the base restores columns and rows, then InitVars points
        ''' the cached fields at those restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Exposes the column object itself rather than a value, for use wherever a DataColumn is
        ''' required, such as indexing a row by column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ID_PieceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_Piece
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Id_SheetInfoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnId_SheetInfo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TopXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTopX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TopYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTopY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BottomXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBottomX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property BottomYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBottomY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DemandIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDemandIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ExternalIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExternalIndex
            End Get
        End Property
        
        ''' <summary>
        ''' Counts every entry in Rows, which includes rows marked deleted but not yet accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the base row to PieceRow. An index outside 0 to Count-1 makes Rows throw before
        ''' the cast happens.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PieceRow
            Get
                Return CType(Me.Rows(index),PieceRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of the base row events, raised by the OnRow overrides below with the
        ''' row already cast to PieceRow.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PieceRowChanging As PieceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PieceRowChanged As PieceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PieceRowDeleting As PieceRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PieceRowDeleted As PieceRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row prepared with NewPieceRow. The unique key on ID_Piece rejects a duplicate or
        ''' missing ID at this point.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddPieceRow(ByVal row As PieceRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row from values in column order: ID_Piece, Id_SheetInfo, Num, TopX,
        ''' TopY, BottomX, BottomY, DemandIndex, ExternalIndex. Num has no parameter because the
        ''' table generates it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddPieceRow(ByVal ID_Piece As Integer, ByVal parentSheetInfoRowByFK_Piece_Optimizacoes As SheetInfoRow, ByVal TopX As Integer, ByVal TopY As Integer, ByVal BottomX As Integer, ByVal BottomY As Integer, ByVal DemandIndex As Integer, ByVal ExternalIndex As Integer) As PieceRow
            Dim rowPieceRow As PieceRow = CType(Me.NewRow,PieceRow)
            ' Slots 1 and 2 start as Nothing. A Nothing entry leaves that column as NewRow
            ' prepared it, so Num keeps its generated value and Id_SheetInfo stays null unless a
            ' parent row is given.
            Dim columnValuesArray() As Object = New Object() {ID_Piece, Nothing, Nothing, TopX, TopY, BottomX, BottomY, DemandIndex, ExternalIndex}
            If (Not (parentSheetInfoRowByFK_Piece_Optimizacoes) Is Nothing) Then
                ' Copies whatever the parent row holds in its first column into Id_SheetInfo; a
                ' parent whose first column holds 12 gives the new piece Id_SheetInfo 12.
                columnValuesArray(1) = parentSheetInfoRowByFK_Piece_Optimizacoes(0)
            End If
            ' Assigning ItemArray applies all nine slots at once and checks each value against its
            ' column's Integer type.
            rowPieceRow.ItemArray = columnValuesArray
            ' Adding to Rows enforces the ID_Piece key: a repeated ID_Piece throws a
            ' ConstraintException and the row is not added.
            Me.Rows.Add(rowPieceRow)
            Return rowPieceRow
        End Function
        
        ''' <summary>
        ''' Looks the row up by primary key, which works because InitClass marks Constraint1 as the
        ''' primary key. Returns Nothing when no row has that ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByID_Piece(ByVal ID_Piece As Integer) As PieceRow
            Return CType(Me.Rows.Find(New Object() {ID_Piece}),PieceRow)
        End Function
        
        ''' <summary>
        ''' The base clone produces a PieceDataTable through CreateInstance. InitVars then repoints
        ''' the clone's cached fields at the columns the clone actually holds, not at this table's
        ''' columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PieceDataTable = CType(MyBase.Clone,PieceDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Factory the base uses when it needs a new table of this kind, such as during Clone, so
        ''' the cast to PieceDataTable there succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PieceDataTable()
        End Function
        
        ''' <summary>
        ''' Looks columns up by name, so the names must match those created in InitClass; a name
        ''' that is absent leaves its field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID_Piece = MyBase.Columns("ID_Piece")
            Me.columnId_SheetInfo = MyBase.Columns("Id_SheetInfo")
            Me.columnNum = MyBase.Columns("Num")
            Me.columnTopX = MyBase.Columns("TopX")
            Me.columnTopY = MyBase.Columns("TopY")
            Me.columnBottomX = MyBase.Columns("BottomX")
            Me.columnBottomY = MyBase.Columns("BottomY")
            Me.columnDemandIndex = MyBase.Columns("DemandIndex")
            Me.columnExternalIndex = MyBase.Columns("ExternalIndex")
        End Sub
        
        ''' <summary>
        ''' Creates the nine Integer columns in the same order that AddPieceRow's value array
        ''' assumes, each mapped as an XML element.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID_Piece = New Global.System.Data.DataColumn("ID_Piece", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_Piece)
            Me.columnId_SheetInfo = New Global.System.Data.DataColumn("Id_SheetInfo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnId_SheetInfo)
            Me.columnNum = New Global.System.Data.DataColumn("Num", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum)
            Me.columnTopX = New Global.System.Data.DataColumn("TopX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTopX)
            Me.columnTopY = New Global.System.Data.DataColumn("TopY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTopY)
            Me.columnBottomX = New Global.System.Data.DataColumn("BottomX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBottomX)
            Me.columnBottomY = New Global.System.Data.DataColumn("BottomY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBottomY)
            Me.columnDemandIndex = New Global.System.Data.DataColumn("DemandIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDemandIndex)
            Me.columnExternalIndex = New Global.System.Data.DataColumn("ExternalIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExternalIndex)
            ' The third argument, True, makes this unique constraint the table's primary key,
            ' which FindByID_Piece depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID_Piece}, true))
            Me.columnID_Piece.AllowDBNull = false
            Me.columnID_Piece.Unique = true
            ' Num numbers rows downward: seed -1 and step -1 give -1, -2, -3 and so on for
            ' successive new rows. ReadOnly stops callers from overwriting the value.
            Me.columnNum.AutoIncrement = true
            Me.columnNum.AutoIncrementSeed = -1
            Me.columnNum.AutoIncrementStep = -1
            Me.columnNum.AllowDBNull = false
            Me.columnNum.ReadOnly = true
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with the table's schema; it joins the table only through
        ''' AddPieceRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewPieceRow() As PieceRow
            Return CType(Me.NewRow,PieceRow)
        End Function
        
        ''' <summary>
        ''' Hook the base NewRow calls. Returning a PieceRow here is what makes the casts in
        ''' NewPieceRow and AddPieceRow valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PieceRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base which row class this table uses, so it matches what NewRowFromBuilder
        ''' produces.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PieceRow)
        End Function
        
        ''' <summary>
        ''' Base handlers run first. The typed event is raised only when it has a subscriber,
        ''' checked through the backing field VB creates for the event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PieceRowChangedEvent) Is Nothing) Then
                RaiseEvent PieceRowChanged(Me, New PieceRowChangeEvent(CType(e.Row,PieceRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Same relay for a change that is about to happen; an exception thrown by a handler
        ''' propagates out of the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PieceRowChangingEvent) Is Nothing) Then
                RaiseEvent PieceRowChanging(Me, New PieceRowChangeEvent(CType(e.Row,PieceRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Relays the notification after a row has been deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PieceRowDeletedEvent) Is Nothing) Then
                RaiseEvent PieceRowDeleted(Me, New PieceRowChangeEvent(CType(e.Row,PieceRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Relays the notification before a row is deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PieceRowDeletingEvent) Is Nothing) Then
                RaiseEvent PieceRowDeleting(Me, New PieceRowChangeEvent(CType(e.Row,PieceRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Removes the row from the collection outright instead of marking it deleted, so it does
        ''' not remain afterwards as a Deleted row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovePieceRow(ByVal row As PieceRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Same schema hook as the cut table's, differing only in the tableTypeName value. The
        ''' XmlSchemaProviderAttribute on this class names this method.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BrirobexDataset = New BrirobexDataset()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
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
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' Identifies PieceDataTable when the element is read back.
            attribute2.FixedValue = "PieceDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' With no schema yet registered for the dataset's namespace, the comparison is skipped
            ' and the schema is simply added.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' For example, two 500-byte schemas that are equal throughout end with
                            ' Position 500, which equals Length, so the existing schema is reused.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Adds the dataset schema when no byte-identical copy was found among those sharing
            ' its namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AGRAVAMENTOS_LINHADataTable
        Inherits Global.System.Data.TypedTableBase(Of AGRAVAMENTOS_LINHARow)
        
        ''' <summary>
        ''' Creates the table under the name AGRAVAMENTOS_LINHA and runs InitClass inside BeginInit
        ''' and EndInit to build it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AGRAVAMENTOS_LINHA"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings in the same way as the piece table's copy constructor; only
        ''' settings that differ from the source's dataset are carried over.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Rebinds the cached column fields after the base restores the serialized table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the cached Codigo_Auto column field rather than looking the column up by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Codigo_AutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo_Auto
            End Get
        End Property
        
    End Class
    
End Class
