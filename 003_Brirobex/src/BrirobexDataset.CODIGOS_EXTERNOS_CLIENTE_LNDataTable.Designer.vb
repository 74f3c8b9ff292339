Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CODIGOS_EXTERNOS_CLIENTE_CBDataTable
        Inherits Global.System.Data.TypedTableBase(Of CODIGOS_EXTERNOS_CLIENTE_CBRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CODIGOS_EXTERNOS_CLIENTE_CBRowDeletingEvent) Is Nothing) Then
                RaiseEvent CODIGOS_EXTERNOS_CLIENTE_CBRowDeleting(Me, New CODIGOS_EXTERNOS_CLIENTE_CBRowChangeEvent(CType(e.Row,CODIGOS_EXTERNOS_CLIENTE_CBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveCODIGOS_EXTERNOS_CLIENTE_CBRow(ByVal row As CODIGOS_EXTERNOS_CLIENTE_CBRow)
            Me.Rows.Remove(row)
        End Sub
        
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
            attribute2.FixedValue = "CODIGOS_EXTERNOS_CLIENTE_CBDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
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
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CODIGOS_EXTERNOS_CLIENTE_LNDataTable
        Inherits Global.System.Data.TypedTableBase(Of CODIGOS_EXTERNOS_CLIENTE_LNRow)
        
        Private columnCod_Auto As Global.System.Data.DataColumn
        
        Private columnCodigo_CB As Global.System.Data.DataColumn
        
        Private columnCod_Work As Global.System.Data.DataColumn
        
        Private columnQuant As Global.System.Data.DataColumn
        
        Private columnNAlt As Global.System.Data.DataColumn
        
        Private columnNLarg As Global.System.Data.DataColumn
        
        Private columnNVidro As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CODIGOS_EXTERNOS_CLIENTE_LN"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_AutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Auto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Codigo_CBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo_CB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_WorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Work
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QuantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuant
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NAltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAlt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NLargColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNLarg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NVidroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNVidro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CODIGOS_EXTERNOS_CLIENTE_LNRow
            Get
                Return CType(Me.Rows(index),CODIGOS_EXTERNOS_CLIENTE_LNRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CODIGOS_EXTERNOS_CLIENTE_LNRowChanging As CODIGOS_EXTERNOS_CLIENTE_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CODIGOS_EXTERNOS_CLIENTE_LNRowChanged As CODIGOS_EXTERNOS_CLIENTE_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CODIGOS_EXTERNOS_CLIENTE_LNRowDeleting As CODIGOS_EXTERNOS_CLIENTE_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CODIGOS_EXTERNOS_CLIENTE_LNRowDeleted As CODIGOS_EXTERNOS_CLIENTE_LNRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddCODIGOS_EXTERNOS_CLIENTE_LNRow(ByVal row As CODIGOS_EXTERNOS_CLIENTE_LNRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddCODIGOS_EXTERNOS_CLIENTE_LNRow(ByVal parentCODIGOS_EXTERNOS_CLIENTE_CBRowByCODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN As CODIGOS_EXTERNOS_CLIENTE_CBRow, ByVal Cod_Work As String, ByVal Quant As Decimal, ByVal NAlt As Integer, ByVal NLarg As Integer, ByVal NVidro As Integer) As CODIGOS_EXTERNOS_CLIENTE_LNRow
            Dim rowCODIGOS_EXTERNOS_CLIENTE_LNRow As CODIGOS_EXTERNOS_CLIENTE_LNRow = CType(Me.NewRow,CODIGOS_EXTERNOS_CLIENTE_LNRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Cod_Work, Quant, NAlt, NLarg, NVidro}
            If (Not (parentCODIGOS_EXTERNOS_CLIENTE_CBRowByCODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN) Is Nothing) Then
                columnValuesArray(1) = parentCODIGOS_EXTERNOS_CLIENTE_CBRowByCODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN(0)
            End If
            rowCODIGOS_EXTERNOS_CLIENTE_LNRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCODIGOS_EXTERNOS_CLIENTE_LNRow)
            Return rowCODIGOS_EXTERNOS_CLIENTE_LNRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCod_Auto(ByVal Cod_Auto As Long) As CODIGOS_EXTERNOS_CLIENTE_LNRow
            Return CType(Me.Rows.Find(New Object() {Cod_Auto}),CODIGOS_EXTERNOS_CLIENTE_LNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CODIGOS_EXTERNOS_CLIENTE_LNDataTable = CType(MyBase.Clone,CODIGOS_EXTERNOS_CLIENTE_LNDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CODIGOS_EXTERNOS_CLIENTE_LNDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCod_Auto = MyBase.Columns("Cod_Auto")
            Me.columnCodigo_CB = MyBase.Columns("Codigo_CB")
            Me.columnCod_Work = MyBase.Columns("Cod_Work")
            Me.columnQuant = MyBase.Columns("Quant")
            Me.columnNAlt = MyBase.Columns("NAlt")
            Me.columnNLarg = MyBase.Columns("NLarg")
            Me.columnNVidro = MyBase.Columns("NVidro")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCod_Auto = New Global.System.Data.DataColumn("Cod_Auto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Auto)
            Me.columnCodigo_CB = New Global.System.Data.DataColumn("Codigo_CB", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo_CB)
            Me.columnCod_Work = New Global.System.Data.DataColumn("Cod_Work", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Work)
            Me.columnQuant = New Global.System.Data.DataColumn("Quant", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuant)
            Me.columnNAlt = New Global.System.Data.DataColumn("NAlt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAlt)
            Me.columnNLarg = New Global.System.Data.DataColumn("NLarg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNLarg)
            Me.columnNVidro = New Global.System.Data.DataColumn("NVidro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNVidro)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCod_Auto}, true))
            Me.columnCod_Auto.AutoIncrement = true
            Me.columnCod_Auto.AutoIncrementSeed = -1
            Me.columnCod_Auto.AutoIncrementStep = -1
            Me.columnCod_Auto.AllowDBNull = false
            Me.columnCod_Auto.ReadOnly = true
            Me.columnCod_Auto.Unique = true
            Me.columnCod_Work.MaxLength = 50
            Me.columnQuant.DefaultValue = CType(0,Decimal)
            Me.columnNAlt.DefaultValue = CType(0,Integer)
            Me.columnNLarg.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewCODIGOS_EXTERNOS_CLIENTE_LNRow() As CODIGOS_EXTERNOS_CLIENTE_LNRow
            Return CType(Me.NewRow,CODIGOS_EXTERNOS_CLIENTE_LNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CODIGOS_EXTERNOS_CLIENTE_LNRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CODIGOS_EXTERNOS_CLIENTE_LNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CODIGOS_EXTERNOS_CLIENTE_LNRowChangedEvent) Is Nothing) Then
                RaiseEvent CODIGOS_EXTERNOS_CLIENTE_LNRowChanged(Me, New CODIGOS_EXTERNOS_CLIENTE_LNRowChangeEvent(CType(e.Row,CODIGOS_EXTERNOS_CLIENTE_LNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CODIGOS_EXTERNOS_CLIENTE_LNRowChangingEvent) Is Nothing) Then
                RaiseEvent CODIGOS_EXTERNOS_CLIENTE_LNRowChanging(Me, New CODIGOS_EXTERNOS_CLIENTE_LNRowChangeEvent(CType(e.Row,CODIGOS_EXTERNOS_CLIENTE_LNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CODIGOS_EXTERNOS_CLIENTE_LNRowDeletedEvent) Is Nothing) Then
                RaiseEvent CODIGOS_EXTERNOS_CLIENTE_LNRowDeleted(Me, New CODIGOS_EXTERNOS_CLIENTE_LNRowChangeEvent(CType(e.Row,CODIGOS_EXTERNOS_CLIENTE_LNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CODIGOS_EXTERNOS_CLIENTE_LNRowDeletingEvent) Is Nothing) Then
                RaiseEvent CODIGOS_EXTERNOS_CLIENTE_LNRowDeleting(Me, New CODIGOS_EXTERNOS_CLIENTE_LNRowChangeEvent(CType(e.Row,CODIGOS_EXTERNOS_CLIENTE_LNRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
