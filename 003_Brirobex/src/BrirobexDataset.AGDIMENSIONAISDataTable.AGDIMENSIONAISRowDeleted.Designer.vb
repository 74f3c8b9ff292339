Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AGDIMENSIONAISDataTable
        Inherits Global.System.Data.TypedTableBase(Of AGDIMENSIONAISRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event AGDIMENSIONAISRowDeleted As AGDIMENSIONAISRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddAGDIMENSIONAISRow(ByVal row As AGDIMENSIONAISRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddAGDIMENSIONAISRow( _
                    ByVal Descricao As String,  _
                    ByVal parentCATEGORIASRowByFK__AGDIMENSI__Categ__21D600EE As CATEGORIASRow,  _
                    ByVal Area As Decimal,  _
                    ByVal VImport As Decimal,  _
                    ByVal VMin As Integer,  _
                    ByVal TpArea As Boolean,  _
                    ByVal TpMtLnr As Boolean,  _
                    ByVal AgPercent As Boolean,  _
                    ByVal AgValor As Boolean,  _
                    ByVal AgMin As Boolean,  _
                    ByVal Metros As Integer,  _
                    ByVal TpCaixaAr As Boolean,  _
                    ByVal TpEspessuraSup As Boolean,  _
                    ByVal TpLadoSup As Boolean,  _
                    ByVal VCaixa As Integer,  _
                    ByVal VEspessura As Integer,  _
                    ByVal VLadoSup As Integer,  _
                    ByVal Valor_AG As Decimal) As AGDIMENSIONAISRow
            Dim rowAGDIMENSIONAISRow As AGDIMENSIONAISRow = CType(Me.NewRow,AGDIMENSIONAISRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Descricao, Nothing, Area, VImport, VMin, TpArea, TpMtLnr, AgPercent, AgValor, AgMin, Metros, TpCaixaAr, TpEspessuraSup, TpLadoSup, VCaixa, VEspessura, VLadoSup, Valor_AG}
            If (Not (parentCATEGORIASRowByFK__AGDIMENSI__Categ__21D600EE) Is Nothing) Then
                columnValuesArray(2) = parentCATEGORIASRowByFK__AGDIMENSI__Categ__21D600EE(1)
            End If
            rowAGDIMENSIONAISRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAGDIMENSIONAISRow)
            Return rowAGDIMENSIONAISRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo(ByVal Codigo As Integer) As AGDIMENSIONAISRow
            Return CType(Me.Rows.Find(New Object() {Codigo}),AGDIMENSIONAISRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AGDIMENSIONAISDataTable = CType(MyBase.Clone,AGDIMENSIONAISDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AGDIMENSIONAISDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnDescricao = MyBase.Columns("Descricao")
            Me.columnCateg_Prod = MyBase.Columns("Categ_Prod")
            Me.columnArea = MyBase.Columns("Area")
            Me.columnVImport = MyBase.Columns("VImport")
            Me.columnVMin = MyBase.Columns("VMin")
            Me.columnTpArea = MyBase.Columns("TpArea")
            Me.columnTpMtLnr = MyBase.Columns("TpMtLnr")
            Me.columnAgPercent = MyBase.Columns("AgPercent")
            Me.columnAgValor = MyBase.Columns("AgValor")
            Me.columnAgMin = MyBase.Columns("AgMin")
            Me.columnMetros = MyBase.Columns("Metros")
            Me.columnTpCaixaAr = MyBase.Columns("TpCaixaAr")
            Me.columnTpEspessuraSup = MyBase.Columns("TpEspessuraSup")
            Me.columnTpLadoSup = MyBase.Columns("TpLadoSup")
            Me.columnVCaixa = MyBase.Columns("VCaixa")
            Me.columnVEspessura = MyBase.Columns("VEspessura")
            Me.columnVLadoSup = MyBase.Columns("VLadoSup")
            Me.columnValor_AG = MyBase.Columns("Valor_AG")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnDescricao = New Global.System.Data.DataColumn("Descricao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescricao)
            Me.columnCateg_Prod = New Global.System.Data.DataColumn("Categ_Prod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCateg_Prod)
            Me.columnArea = New Global.System.Data.DataColumn("Area", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea)
            Me.columnVImport = New Global.System.Data.DataColumn("VImport", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVImport)
            Me.columnVMin = New Global.System.Data.DataColumn("VMin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMin)
            Me.columnTpArea = New Global.System.Data.DataColumn("TpArea", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTpArea)
            Me.columnTpMtLnr = New Global.System.Data.DataColumn("TpMtLnr", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTpMtLnr)
            Me.columnAgPercent = New Global.System.Data.DataColumn("AgPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgPercent)
            Me.columnAgValor = New Global.System.Data.DataColumn("AgValor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgValor)
            Me.columnAgMin = New Global.System.Data.DataColumn("AgMin", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgMin)
            Me.columnMetros = New Global.System.Data.DataColumn("Metros", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMetros)
            Me.columnTpCaixaAr = New Global.System.Data.DataColumn("TpCaixaAr", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTpCaixaAr)
            Me.columnTpEspessuraSup = New Global.System.Data.DataColumn("TpEspessuraSup", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTpEspessuraSup)
            Me.columnTpLadoSup = New Global.System.Data.DataColumn("TpLadoSup", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTpLadoSup)
            Me.columnVCaixa = New Global.System.Data.DataColumn("VCaixa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVCaixa)
            Me.columnVEspessura = New Global.System.Data.DataColumn("VEspessura", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVEspessura)
            Me.columnVLadoSup = New Global.System.Data.DataColumn("VLadoSup", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVLadoSup)
            Me.columnValor_AG = New Global.System.Data.DataColumn("Valor_AG", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor_AG)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo}, true))
            Me.columnCodigo.AutoIncrement = true
            Me.columnCodigo.AllowDBNull = false
            Me.columnCodigo.ReadOnly = true
            Me.columnCodigo.Unique = true
            Me.columnDescricao.MaxLength = 50
            Me.columnCateg_Prod.MaxLength = 50
            Me.columnArea.DefaultValue = Global.System.Decimal.Parse("0", Global.System.Globalization.NumberStyles.Any, Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnVImport.DefaultValue = Global.System.Decimal.Parse("0", Global.System.Globalization.NumberStyles.Any, Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnVMin.DefaultValue = CType(0,Integer)
            Me.columnTpArea.DefaultValue = false
            Me.columnTpMtLnr.DefaultValue = false
            Me.columnAgPercent.DefaultValue = false
            Me.columnAgValor.DefaultValue = false
            Me.columnAgMin.DefaultValue = false
            Me.columnMetros.DefaultValue = CType(0,Integer)
            Me.columnTpCaixaAr.DefaultValue = false
            Me.columnTpEspessuraSup.DefaultValue = false
            Me.columnTpLadoSup.DefaultValue = false
            Me.columnVCaixa.DefaultValue = CType(0,Integer)
            Me.columnVEspessura.DefaultValue = CType(0,Integer)
            Me.columnVLadoSup.DefaultValue = CType(0,Integer)
            Me.columnValor_AG.DefaultValue = Global.System.Decimal.Parse("0", Global.System.Globalization.NumberStyles.Any, Global.System.Globalization.CultureInfo.InvariantCulture)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewAGDIMENSIONAISRow() As AGDIMENSIONAISRow
            Return CType(Me.NewRow,AGDIMENSIONAISRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AGDIMENSIONAISRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AGDIMENSIONAISRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AGDIMENSIONAISRowChangedEvent) Is Nothing) Then
                RaiseEvent AGDIMENSIONAISRowChanged(Me, New AGDIMENSIONAISRowChangeEvent(CType(e.Row,AGDIMENSIONAISRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AGDIMENSIONAISRowChangingEvent) Is Nothing) Then
                RaiseEvent AGDIMENSIONAISRowChanging(Me, New AGDIMENSIONAISRowChangeEvent(CType(e.Row,AGDIMENSIONAISRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AGDIMENSIONAISRowDeletedEvent) Is Nothing) Then
                RaiseEvent AGDIMENSIONAISRowDeleted(Me, New AGDIMENSIONAISRowChangeEvent(CType(e.Row,AGDIMENSIONAISRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AGDIMENSIONAISRowDeletingEvent) Is Nothing) Then
                RaiseEvent AGDIMENSIONAISRowDeleting(Me, New AGDIMENSIONAISRowChangeEvent(CType(e.Row,AGDIMENSIONAISRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveAGDIMENSIONAISRow(ByVal row As AGDIMENSIONAISRow)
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
            attribute2.FixedValue = "AGDIMENSIONAISDataTable"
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
    Partial Public Class AGFORMASDataTable
        Inherits Global.System.Data.TypedTableBase(Of AGFORMASRow)
        
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnDesccricao As Global.System.Data.DataColumn
        
        Private columnVAgrav As Global.System.Data.DataColumn
        
        Private columnVMin As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AGFORMAS"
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
        Public ReadOnly Property CodigoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DesccricaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesccricao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VAgravColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVAgrav
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VMinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVMin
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As AGFORMASRow
            Get
                Return CType(Me.Rows(index),AGFORMASRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event AGFORMASRowChanging As AGFORMASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event AGFORMASRowChanged As AGFORMASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event AGFORMASRowDeleting As AGFORMASRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event AGFORMASRowDeleted As AGFORMASRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddAGFORMASRow(ByVal row As AGFORMASRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddAGFORMASRow(ByVal Desccricao As String, ByVal VAgrav As Decimal, ByVal VMin As Decimal) As AGFORMASRow
            Dim rowAGFORMASRow As AGFORMASRow = CType(Me.NewRow,AGFORMASRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Desccricao, VAgrav, VMin}
            rowAGFORMASRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAGFORMASRow)
            Return rowAGFORMASRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo(ByVal Codigo As Integer) As AGFORMASRow
            Return CType(Me.Rows.Find(New Object() {Codigo}),AGFORMASRow)
        End Function
        
    End Class
    
End Class
