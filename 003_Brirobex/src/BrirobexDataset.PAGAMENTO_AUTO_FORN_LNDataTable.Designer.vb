Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class PAGAMENTO_AUTO_FORN_LNDataTable
        Inherits Global.System.Data.TypedTableBase(Of PAGAMENTO_AUTO_FORN_LNRow)
        
        Private columnCodigo_Auto As Global.System.Data.DataColumn
        
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnCod_Fact_For As Global.System.Data.DataColumn
        
        Private columnCod_Recibo As Global.System.Data.DataColumn
        
        Private columnValor_Recibo As Global.System.Data.DataColumn
        
        Private columnData_Pagamento As Global.System.Data.DataColumn
        
        Private columnVDesconto As Global.System.Data.DataColumn
        
        Private columnVPago As Global.System.Data.DataColumn
        
        Private columnVPendente As Global.System.Data.DataColumn
        
        Private columnVRemanescente As Global.System.Data.DataColumn
        
        Private columnCodDocFor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PAGAMENTO_AUTO_FORN_LN"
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
        Public ReadOnly Property Codigo_AutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo_Auto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodigoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_Fact_ForColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Fact_For
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_ReciboColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Recibo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Valor_ReciboColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor_Recibo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_PagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Pagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VDescontoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDesconto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VPendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVPendente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VRemanescenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRemanescente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodDocForColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDocFor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PAGAMENTO_AUTO_FORN_LNRow
            Get
                Return CType(Me.Rows(index),PAGAMENTO_AUTO_FORN_LNRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PAGAMENTO_AUTO_FORN_LNRowChanging As PAGAMENTO_AUTO_FORN_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PAGAMENTO_AUTO_FORN_LNRowChanged As PAGAMENTO_AUTO_FORN_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PAGAMENTO_AUTO_FORN_LNRowDeleting As PAGAMENTO_AUTO_FORN_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PAGAMENTO_AUTO_FORN_LNRowDeleted As PAGAMENTO_AUTO_FORN_LNRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddPAGAMENTO_AUTO_FORN_LNRow(ByVal row As PAGAMENTO_AUTO_FORN_LNRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddPAGAMENTO_AUTO_FORN_LNRow(ByVal parentPAGAMENTO_AUTO_FORN_CBRowByFK__PAGAMENTO__Codig__1FB8AE52 As PAGAMENTO_AUTO_FORN_CBRow, ByVal Cod_Fact_For As String, ByVal Cod_Recibo As String, ByVal Valor_Recibo As Decimal, ByVal Data_Pagamento As Date, ByVal VDesconto As Decimal, ByVal VPago As Decimal, ByVal VPendente As Decimal, ByVal VRemanescente As Decimal, ByVal CodDocFor As String) As PAGAMENTO_AUTO_FORN_LNRow
            Dim rowPAGAMENTO_AUTO_FORN_LNRow As PAGAMENTO_AUTO_FORN_LNRow = CType(Me.NewRow,PAGAMENTO_AUTO_FORN_LNRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Cod_Fact_For, Cod_Recibo, Valor_Recibo, Data_Pagamento, VDesconto, VPago, VPendente, VRemanescente, CodDocFor}
            If (Not (parentPAGAMENTO_AUTO_FORN_CBRowByFK__PAGAMENTO__Codig__1FB8AE52) Is Nothing) Then
                columnValuesArray(1) = parentPAGAMENTO_AUTO_FORN_CBRowByFK__PAGAMENTO__Codig__1FB8AE52(0)
            End If
            rowPAGAMENTO_AUTO_FORN_LNRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPAGAMENTO_AUTO_FORN_LNRow)
            Return rowPAGAMENTO_AUTO_FORN_LNRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo_Auto(ByVal Codigo_Auto As Long) As PAGAMENTO_AUTO_FORN_LNRow
            Return CType(Me.Rows.Find(New Object() {Codigo_Auto}),PAGAMENTO_AUTO_FORN_LNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PAGAMENTO_AUTO_FORN_LNDataTable = CType(MyBase.Clone,PAGAMENTO_AUTO_FORN_LNDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PAGAMENTO_AUTO_FORN_LNDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodigo_Auto = MyBase.Columns("Codigo_Auto")
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnCod_Fact_For = MyBase.Columns("Cod_Fact_For")
            Me.columnCod_Recibo = MyBase.Columns("Cod_Recibo")
            Me.columnValor_Recibo = MyBase.Columns("Valor_Recibo")
            Me.columnData_Pagamento = MyBase.Columns("Data_Pagamento")
            Me.columnVDesconto = MyBase.Columns("VDesconto")
            Me.columnVPago = MyBase.Columns("VPago")
            Me.columnVPendente = MyBase.Columns("VPendente")
            Me.columnVRemanescente = MyBase.Columns("VRemanescente")
            Me.columnCodDocFor = MyBase.Columns("CodDocFor")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodigo_Auto = New Global.System.Data.DataColumn("Codigo_Auto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo_Auto)
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnCod_Fact_For = New Global.System.Data.DataColumn("Cod_Fact_For", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Fact_For)
            Me.columnCod_Recibo = New Global.System.Data.DataColumn("Cod_Recibo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Recibo)
            Me.columnValor_Recibo = New Global.System.Data.DataColumn("Valor_Recibo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor_Recibo)
            Me.columnData_Pagamento = New Global.System.Data.DataColumn("Data_Pagamento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Pagamento)
            Me.columnVDesconto = New Global.System.Data.DataColumn("VDesconto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDesconto)
            Me.columnVPago = New Global.System.Data.DataColumn("VPago", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPago)
            Me.columnVPendente = New Global.System.Data.DataColumn("VPendente", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPendente)
            Me.columnVRemanescente = New Global.System.Data.DataColumn("VRemanescente", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRemanescente)
            Me.columnCodDocFor = New Global.System.Data.DataColumn("CodDocFor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDocFor)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo_Auto}, true))
            Me.columnCodigo_Auto.AutoIncrement = true
            Me.columnCodigo_Auto.AutoIncrementSeed = -1
            Me.columnCodigo_Auto.AutoIncrementStep = -1
            Me.columnCodigo_Auto.AllowDBNull = false
            Me.columnCodigo_Auto.ReadOnly = true
            Me.columnCodigo_Auto.Unique = true
            Me.columnCod_Fact_For.MaxLength = 20
            Me.columnCod_Recibo.MaxLength = 20
            Me.columnVDesconto.DefaultValue = CType(0,Decimal)
            Me.columnCodDocFor.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewPAGAMENTO_AUTO_FORN_LNRow() As PAGAMENTO_AUTO_FORN_LNRow
            Return CType(Me.NewRow,PAGAMENTO_AUTO_FORN_LNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PAGAMENTO_AUTO_FORN_LNRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PAGAMENTO_AUTO_FORN_LNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PAGAMENTO_AUTO_FORN_LNRowChangedEvent) Is Nothing) Then
                RaiseEvent PAGAMENTO_AUTO_FORN_LNRowChanged(Me, New PAGAMENTO_AUTO_FORN_LNRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_FORN_LNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PAGAMENTO_AUTO_FORN_LNRowChangingEvent) Is Nothing) Then
                RaiseEvent PAGAMENTO_AUTO_FORN_LNRowChanging(Me, New PAGAMENTO_AUTO_FORN_LNRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_FORN_LNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PAGAMENTO_AUTO_FORN_LNRowDeletedEvent) Is Nothing) Then
                RaiseEvent PAGAMENTO_AUTO_FORN_LNRowDeleted(Me, New PAGAMENTO_AUTO_FORN_LNRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_FORN_LNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PAGAMENTO_AUTO_FORN_LNRowDeletingEvent) Is Nothing) Then
                RaiseEvent PAGAMENTO_AUTO_FORN_LNRowDeleting(Me, New PAGAMENTO_AUTO_FORN_LNRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_FORN_LNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovePAGAMENTO_AUTO_FORN_LNRow(ByVal row As PAGAMENTO_AUTO_FORN_LNRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
