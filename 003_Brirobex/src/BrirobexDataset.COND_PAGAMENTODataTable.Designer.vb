Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class COND_PAGAMENTODataTable
        Inherits Global.System.Data.TypedTableBase(Of COND_PAGAMENTORow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ImportanciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImportancia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrazoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As COND_PAGAMENTORow
            Get
                Return CType(Me.Rows(index),COND_PAGAMENTORow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddCOND_PAGAMENTORow(ByVal row As COND_PAGAMENTORow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddCOND_PAGAMENTORow( _
                    ByVal Codigo As String,  _
                    ByVal Descricao As String,  _
                    ByVal Recibo As Boolean,  _
                    ByVal Pago As Boolean,  _
                    ByVal PPercent As Boolean,  _
                    ByVal PFixo As Boolean,  _
                    ByVal Percent1 As Byte,  _
                    ByVal Percent2 As Byte,  _
                    ByVal Percent3 As Byte,  _
                    ByVal Percent4 As Byte,  _
                    ByVal Percent5 As Byte,  _
                    ByVal Percent6 As Byte,  _
                    ByVal Percent7 As Byte,  _
                    ByVal Percent8 As Byte,  _
                    ByVal Percent9 As Byte,  _
                    ByVal Percent10 As Byte,  _
                    ByVal Percent11 As Byte,  _
                    ByVal Percent12 As Byte,  _
                    ByVal Prazo1 As Short,  _
                    ByVal Prazo2 As Short,  _
                    ByVal Prazo3 As Short,  _
                    ByVal Prazo4 As Short,  _
                    ByVal Prazo5 As Short,  _
                    ByVal Prazo6 As Short,  _
                    ByVal Prazo7 As Short,  _
                    ByVal Prazo8 As Short,  _
                    ByVal Prazo9 As Short,  _
                    ByVal Prazo10 As Short,  _
                    ByVal Prazo11 As Short,  _
                    ByVal Prazo12 As Short,  _
                    ByVal Importancia As Decimal,  _
                    ByVal Prazo As Short) As COND_PAGAMENTORow
            Dim rowCOND_PAGAMENTORow As COND_PAGAMENTORow = CType(Me.NewRow,COND_PAGAMENTORow)
            Dim columnValuesArray() As Object = New Object() {Codigo, Descricao, Recibo, Pago, PPercent, PFixo, Percent1, Percent2, Percent3, Percent4, Percent5, Percent6, Percent7, Percent8, Percent9, Percent10, Percent11, Percent12, Prazo1, Prazo2, Prazo3, Prazo4, Prazo5, Prazo6, Prazo7, Prazo8, Prazo9, Prazo10, Prazo11, Prazo12, Importancia, Prazo}
            rowCOND_PAGAMENTORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCOND_PAGAMENTORow)
            Return rowCOND_PAGAMENTORow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo(ByVal Codigo As String) As COND_PAGAMENTORow
            Return CType(Me.Rows.Find(New Object() {Codigo}),COND_PAGAMENTORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As COND_PAGAMENTODataTable = CType(MyBase.Clone,COND_PAGAMENTODataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New COND_PAGAMENTODataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnDescricao = MyBase.Columns("Descricao")
            Me.columnRecibo = MyBase.Columns("Recibo")
            Me.columnPago = MyBase.Columns("Pago")
            Me.columnPPercent = MyBase.Columns("PPercent")
            Me.columnPFixo = MyBase.Columns("PFixo")
            Me.columnPercent1 = MyBase.Columns("Percent1")
            Me.columnPercent2 = MyBase.Columns("Percent2")
            Me.columnPercent3 = MyBase.Columns("Percent3")
            Me.columnPercent4 = MyBase.Columns("Percent4")
            Me.columnPercent5 = MyBase.Columns("Percent5")
            Me.columnPercent6 = MyBase.Columns("Percent6")
            Me.columnPercent7 = MyBase.Columns("Percent7")
            Me.columnPercent8 = MyBase.Columns("Percent8")
            Me.columnPercent9 = MyBase.Columns("Percent9")
            Me.columnPercent10 = MyBase.Columns("Percent10")
            Me.columnPercent11 = MyBase.Columns("Percent11")
            Me.columnPercent12 = MyBase.Columns("Percent12")
            Me.columnPrazo1 = MyBase.Columns("Prazo1")
            Me.columnPrazo2 = MyBase.Columns("Prazo2")
            Me.columnPrazo3 = MyBase.Columns("Prazo3")
            Me.columnPrazo4 = MyBase.Columns("Prazo4")
            Me.columnPrazo5 = MyBase.Columns("Prazo5")
            Me.columnPrazo6 = MyBase.Columns("Prazo6")
            Me.columnPrazo7 = MyBase.Columns("Prazo7")
            Me.columnPrazo8 = MyBase.Columns("Prazo8")
            Me.columnPrazo9 = MyBase.Columns("Prazo9")
            Me.columnPrazo10 = MyBase.Columns("Prazo10")
            Me.columnPrazo11 = MyBase.Columns("Prazo11")
            Me.columnPrazo12 = MyBase.Columns("Prazo12")
            Me.columnImportancia = MyBase.Columns("Importancia")
            Me.columnPrazo = MyBase.Columns("Prazo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnDescricao = New Global.System.Data.DataColumn("Descricao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescricao)
            Me.columnRecibo = New Global.System.Data.DataColumn("Recibo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecibo)
            Me.columnPago = New Global.System.Data.DataColumn("Pago", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPago)
            Me.columnPPercent = New Global.System.Data.DataColumn("PPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPPercent)
            Me.columnPFixo = New Global.System.Data.DataColumn("PFixo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPFixo)
            Me.columnPercent1 = New Global.System.Data.DataColumn("Percent1", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent1)
            Me.columnPercent2 = New Global.System.Data.DataColumn("Percent2", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent2)
            Me.columnPercent3 = New Global.System.Data.DataColumn("Percent3", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent3)
            Me.columnPercent4 = New Global.System.Data.DataColumn("Percent4", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent4)
            Me.columnPercent5 = New Global.System.Data.DataColumn("Percent5", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent5)
            Me.columnPercent6 = New Global.System.Data.DataColumn("Percent6", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent6)
            Me.columnPercent7 = New Global.System.Data.DataColumn("Percent7", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent7)
            Me.columnPercent8 = New Global.System.Data.DataColumn("Percent8", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent8)
            Me.columnPercent9 = New Global.System.Data.DataColumn("Percent9", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent9)
            Me.columnPercent10 = New Global.System.Data.DataColumn("Percent10", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent10)
            Me.columnPercent11 = New Global.System.Data.DataColumn("Percent11", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent11)
            Me.columnPercent12 = New Global.System.Data.DataColumn("Percent12", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent12)
            Me.columnPrazo1 = New Global.System.Data.DataColumn("Prazo1", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo1)
            Me.columnPrazo2 = New Global.System.Data.DataColumn("Prazo2", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo2)
            Me.columnPrazo3 = New Global.System.Data.DataColumn("Prazo3", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo3)
            Me.columnPrazo4 = New Global.System.Data.DataColumn("Prazo4", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo4)
            Me.columnPrazo5 = New Global.System.Data.DataColumn("Prazo5", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo5)
            Me.columnPrazo6 = New Global.System.Data.DataColumn("Prazo6", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo6)
            Me.columnPrazo7 = New Global.System.Data.DataColumn("Prazo7", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo7)
            Me.columnPrazo8 = New Global.System.Data.DataColumn("Prazo8", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo8)
            Me.columnPrazo9 = New Global.System.Data.DataColumn("Prazo9", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo9)
            Me.columnPrazo10 = New Global.System.Data.DataColumn("Prazo10", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo10)
            Me.columnPrazo11 = New Global.System.Data.DataColumn("Prazo11", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo11)
            Me.columnPrazo12 = New Global.System.Data.DataColumn("Prazo12", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo12)
            Me.columnImportancia = New Global.System.Data.DataColumn("Importancia", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImportancia)
            Me.columnPrazo = New Global.System.Data.DataColumn("Prazo", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrazo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo}, true))
            Me.columnCodigo.AllowDBNull = false
            Me.columnCodigo.Unique = true
            Me.columnCodigo.MaxLength = 3
            Me.columnDescricao.AllowDBNull = false
            Me.columnDescricao.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewCOND_PAGAMENTORow() As COND_PAGAMENTORow
            Return CType(Me.NewRow,COND_PAGAMENTORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New COND_PAGAMENTORow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(COND_PAGAMENTORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent COND_PAGAMENTORowChanged(Me, New COND_PAGAMENTORowChangeEvent(CType(e.Row,COND_PAGAMENTORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent COND_PAGAMENTORowChanging(Me, New COND_PAGAMENTORowChangeEvent(CType(e.Row,COND_PAGAMENTORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent COND_PAGAMENTORowDeleted(Me, New COND_PAGAMENTORowChangeEvent(CType(e.Row,COND_PAGAMENTORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent COND_PAGAMENTORowDeleting(Me, New COND_PAGAMENTORowChangeEvent(CType(e.Row,COND_PAGAMENTORow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveCOND_PAGAMENTORow(ByVal row As COND_PAGAMENTORow)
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
            attribute2.FixedValue = "COND_PAGAMENTODataTable"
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
    Partial Public Class ON_USERS2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ON_USERS2Row)
        
        Private columnUtilizador As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ON_USERS2"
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
        
    End Class
    
End Class
