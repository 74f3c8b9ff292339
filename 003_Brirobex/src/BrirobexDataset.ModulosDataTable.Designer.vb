Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DESCONTOS_CLIENTES_WORKSDataTable
        Inherits Global.System.Data.TypedTableBase(Of DESCONTOS_CLIENTES_WORKSRow)
        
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
            attribute2.FixedValue = "DESCONTOS_CLIENTES_WORKSDataTable"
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
    Partial Public Class ModulosDataTable
        Inherits Global.System.Data.TypedTableBase(Of ModulosRow)
        
        Private columnModulo1 As Global.System.Data.DataColumn
        
        Private columnModulo1A As Global.System.Data.DataColumn
        
        Private columnModulo1B As Global.System.Data.DataColumn
        
        Private columnModulo1C As Global.System.Data.DataColumn
        
        Private columnModulo2 As Global.System.Data.DataColumn
        
        Private columnModulo3 As Global.System.Data.DataColumn
        
        Private columnModulo4 As Global.System.Data.DataColumn
        
        Private columnModulo5 As Global.System.Data.DataColumn
        
        Private columnModulo6 As Global.System.Data.DataColumn
        
        Private columnAssTelefone As Global.System.Data.DataColumn
        
        Private columnAssRemota As Global.System.Data.DataColumn
        
        Private columnUpdatesAnuais As Global.System.Data.DataColumn
        
        Private columnCertificacao2011 As Global.System.Data.DataColumn
        
        Private columnCertificacaoAbril2012 As Global.System.Data.DataColumn
        
        Private columnDescricao1 As Global.System.Data.DataColumn
        
        Private columnDescricao2 As Global.System.Data.DataColumn
        
        Private columnDescricao3 As Global.System.Data.DataColumn
        
        Private columnDescricao4 As Global.System.Data.DataColumn
        
        Private columnDescricao5 As Global.System.Data.DataColumn
        
        Private columnDescricao6 As Global.System.Data.DataColumn
        
        Private columnDescricao7 As Global.System.Data.DataColumn
        
        Private columnDescricao8 As Global.System.Data.DataColumn
        
        Private columnDescricao9 As Global.System.Data.DataColumn
        
        Private columnDescricao10 As Global.System.Data.DataColumn
        
        Private columnDescricao11 As Global.System.Data.DataColumn
        
        Private columnDescricao12 As Global.System.Data.DataColumn
        
        Private columnDescricao13 As Global.System.Data.DataColumn
        
        Private columnDescricao14 As Global.System.Data.DataColumn
        
        Private columnGuiasAT As Global.System.Data.DataColumn
        
        Private columnDescricao15 As Global.System.Data.DataColumn
        
        Private columnMaquinasC As Global.System.Data.DataColumn
        
        Private columnDescricao16 As Global.System.Data.DataColumn
        
        Private columnModulo3A As Global.System.Data.DataColumn
        
        Private columnModulo3B As Global.System.Data.DataColumn
        
        Private columnDescricao3A As Global.System.Data.DataColumn
        
        Private columnDescricao3B As Global.System.Data.DataColumn
        
        Private columnModulo1D As Global.System.Data.DataColumn
        
        Private columnDescricao1D As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Modulos"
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
        Public ReadOnly Property Modulo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Modulo1AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo1A
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Modulo1BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo1B
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Modulo1CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo1C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Modulo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Modulo3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Modulo4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Modulo5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Modulo6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AssTelefoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssTelefone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AssRemotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssRemota
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UpdatesAnuaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdatesAnuais
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Certificacao2011Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCertificacao2011
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CertificacaoAbril2012Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCertificacaoAbril2012
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GuiasATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuiasAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MaquinasCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaquinasC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Modulo3AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo3A
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Modulo3BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo3B
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao3AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao3A
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao3BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao3B
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Modulo1DColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModulo1D
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Descricao1DColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao1D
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ModulosRow
            Get
                Return CType(Me.Rows(index),ModulosRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ModulosRowChanging As ModulosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ModulosRowChanged As ModulosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ModulosRowDeleting As ModulosRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ModulosRowDeleted As ModulosRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddModulosRow(ByVal row As ModulosRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddModulosRow( _
                    ByVal Modulo1 As Boolean,  _
                    ByVal Modulo1A As Boolean,  _
                    ByVal Modulo1B As Boolean,  _
                    ByVal Modulo1C As Boolean,  _
                    ByVal Modulo2 As Boolean,  _
                    ByVal Modulo3 As Boolean,  _
                    ByVal Modulo4 As Boolean,  _
                    ByVal Modulo5 As Boolean,  _
                    ByVal Modulo6 As Boolean,  _
                    ByVal AssTelefone As Boolean,  _
                    ByVal AssRemota As Boolean,  _
                    ByVal UpdatesAnuais As Boolean,  _
                    ByVal Certificacao2011 As Boolean,  _
                    ByVal CertificacaoAbril2012 As Boolean,  _
                    ByVal Descricao1 As String,  _
                    ByVal Descricao2 As String,  _
                    ByVal Descricao3 As String,  _
                    ByVal Descricao4 As String,  _
                    ByVal Descricao5 As String,  _
                    ByVal Descricao6 As String,  _
                    ByVal Descricao7 As String,  _
                    ByVal Descricao8 As String,  _
                    ByVal Descricao9 As String,  _
                    ByVal Descricao10 As String,  _
                    ByVal Descricao11 As String,  _
                    ByVal Descricao12 As String,  _
                    ByVal Descricao13 As String,  _
                    ByVal Descricao14 As String,  _
                    ByVal GuiasAT As Boolean,  _
                    ByVal Descricao15 As String,  _
                    ByVal MaquinasC As Boolean,  _
                    ByVal Descricao16 As String,  _
                    ByVal Modulo3A As Boolean,  _
                    ByVal Modulo3B As Boolean,  _
                    ByVal Descricao3A As String,  _
                    ByVal Descricao3B As String,  _
                    ByVal Modulo1D As Boolean,  _
                    ByVal Descricao1D As String) As ModulosRow
            Dim rowModulosRow As ModulosRow = CType(Me.NewRow,ModulosRow)
            Dim columnValuesArray() As Object = New Object() {Modulo1, Modulo1A, Modulo1B, Modulo1C, Modulo2, Modulo3, Modulo4, Modulo5, Modulo6, AssTelefone, AssRemota, UpdatesAnuais, Certificacao2011, CertificacaoAbril2012, Descricao1, Descricao2, Descricao3, Descricao4, Descricao5, Descricao6, Descricao7, Descricao8, Descricao9, Descricao10, Descricao11, Descricao12, Descricao13, Descricao14, GuiasAT, Descricao15, MaquinasC, Descricao16, Modulo3A, Modulo3B, Descricao3A, Descricao3B, Modulo1D, Descricao1D}
            rowModulosRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowModulosRow)
            Return rowModulosRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ModulosDataTable = CType(MyBase.Clone,ModulosDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ModulosDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnModulo1 = MyBase.Columns("Modulo1")
            Me.columnModulo1A = MyBase.Columns("Modulo1A")
            Me.columnModulo1B = MyBase.Columns("Modulo1B")
            Me.columnModulo1C = MyBase.Columns("Modulo1C")
            Me.columnModulo2 = MyBase.Columns("Modulo2")
            Me.columnModulo3 = MyBase.Columns("Modulo3")
            Me.columnModulo4 = MyBase.Columns("Modulo4")
            Me.columnModulo5 = MyBase.Columns("Modulo5")
            Me.columnModulo6 = MyBase.Columns("Modulo6")
            Me.columnAssTelefone = MyBase.Columns("AssTelefone")
            Me.columnAssRemota = MyBase.Columns("AssRemota")
            Me.columnUpdatesAnuais = MyBase.Columns("UpdatesAnuais")
            Me.columnCertificacao2011 = MyBase.Columns("Certificacao2011")
            Me.columnCertificacaoAbril2012 = MyBase.Columns("CertificacaoAbril2012")
            Me.columnDescricao1 = MyBase.Columns("Descricao1")
            Me.columnDescricao2 = MyBase.Columns("Descricao2")
            Me.columnDescricao3 = MyBase.Columns("Descricao3")
            Me.columnDescricao4 = MyBase.Columns("Descricao4")
            Me.columnDescricao5 = MyBase.Columns("Descricao5")
            Me.columnDescricao6 = MyBase.Columns("Descricao6")
            Me.columnDescricao7 = MyBase.Columns("Descricao7")
            Me.columnDescricao8 = MyBase.Columns("Descricao8")
            Me.columnDescricao9 = MyBase.Columns("Descricao9")
            Me.columnDescricao10 = MyBase.Columns("Descricao10")
            Me.columnDescricao11 = MyBase.Columns("Descricao11")
            Me.columnDescricao12 = MyBase.Columns("Descricao12")
            Me.columnDescricao13 = MyBase.Columns("Descricao13")
            Me.columnDescricao14 = MyBase.Columns("Descricao14")
            Me.columnGuiasAT = MyBase.Columns("GuiasAT")
            Me.columnDescricao15 = MyBase.Columns("Descricao15")
            Me.columnMaquinasC = MyBase.Columns("MaquinasC")
            Me.columnDescricao16 = MyBase.Columns("Descricao16")
            Me.columnModulo3A = MyBase.Columns("Modulo3A")
            Me.columnModulo3B = MyBase.Columns("Modulo3B")
            Me.columnDescricao3A = MyBase.Columns("Descricao3A")
            Me.columnDescricao3B = MyBase.Columns("Descricao3B")
            Me.columnModulo1D = MyBase.Columns("Modulo1D")
            Me.columnDescricao1D = MyBase.Columns("Descricao1D")
        End Sub
        
    End Class
    
End Class
