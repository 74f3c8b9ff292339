Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CODIGOS_EXTERNOS_CLIENTE_CBDataTable
        Inherits Global.System.Data.TypedTableBase(Of CODIGOS_EXTERNOS_CLIENTE_CBRow)
        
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
        Public ReadOnly Property Cod_ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Cliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_ExternoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Externo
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
        Public ReadOnly Property Cod_ProdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Prod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Med_XColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMed_X
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Med_YColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMed_Y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VMed_XColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVMed_X
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VMed_YColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVMed_Y
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CX1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCX1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_Prod_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Prod_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CX2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCX2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_Prod_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Prod_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Preco_ManualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreco_Manual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MdCalcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMdCalc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Desconto_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesconto_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Desconto_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesconto_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Desconto_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesconto_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AgravamentosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgravamentos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NotasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotas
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CODIGOS_EXTERNOS_CLIENTE_CBRow
            Get
                Return CType(Me.Rows(index),CODIGOS_EXTERNOS_CLIENTE_CBRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddCODIGOS_EXTERNOS_CLIENTE_CBRow(ByVal row As CODIGOS_EXTERNOS_CLIENTE_CBRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddCODIGOS_EXTERNOS_CLIENTE_CBRow( _
                    ByVal Cod_Cliente As String,  _
                    ByVal Tipo As String,  _
                    ByVal Cod_Externo As String,  _
                    ByVal Quant As Integer,  _
                    ByVal Cod_Prod As String,  _
                    ByVal Med_X As Integer,  _
                    ByVal Med_Y As Integer,  _
                    ByVal VMed_X As Integer,  _
                    ByVal VMed_Y As Integer,  _
                    ByVal CX1 As String,  _
                    ByVal Cod_Prod_2 As String,  _
                    ByVal CX2 As String,  _
                    ByVal Cod_Prod_3 As String,  _
                    ByVal Preco_Manual As Decimal,  _
                    ByVal MdCalc As Integer,  _
                    ByVal Desconto_1 As Decimal,  _
                    ByVal Desconto_2 As Decimal,  _
                    ByVal Desconto_3 As Decimal,  _
                    ByVal Agravamentos As Boolean,  _
                    ByVal Notas As String) As CODIGOS_EXTERNOS_CLIENTE_CBRow
            Dim rowCODIGOS_EXTERNOS_CLIENTE_CBRow As CODIGOS_EXTERNOS_CLIENTE_CBRow = CType(Me.NewRow,CODIGOS_EXTERNOS_CLIENTE_CBRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Cod_Cliente, Tipo, Cod_Externo, Quant, Cod_Prod, Med_X, Med_Y, VMed_X, VMed_Y, CX1, Cod_Prod_2, CX2, Cod_Prod_3, Preco_Manual, MdCalc, Desconto_1, Desconto_2, Desconto_3, Agravamentos, Notas}
            rowCODIGOS_EXTERNOS_CLIENTE_CBRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCODIGOS_EXTERNOS_CLIENTE_CBRow)
            Return rowCODIGOS_EXTERNOS_CLIENTE_CBRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCod_Auto(ByVal Cod_Auto As Long) As CODIGOS_EXTERNOS_CLIENTE_CBRow
            Return CType(Me.Rows.Find(New Object() {Cod_Auto}),CODIGOS_EXTERNOS_CLIENTE_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CODIGOS_EXTERNOS_CLIENTE_CBDataTable = CType(MyBase.Clone,CODIGOS_EXTERNOS_CLIENTE_CBDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CODIGOS_EXTERNOS_CLIENTE_CBDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCod_Auto = MyBase.Columns("Cod_Auto")
            Me.columnCod_Cliente = MyBase.Columns("Cod_Cliente")
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnCod_Externo = MyBase.Columns("Cod_Externo")
            Me.columnQuant = MyBase.Columns("Quant")
            Me.columnCod_Prod = MyBase.Columns("Cod_Prod")
            Me.columnMed_X = MyBase.Columns("Med_X")
            Me.columnMed_Y = MyBase.Columns("Med_Y")
            Me.columnVMed_X = MyBase.Columns("VMed_X")
            Me.columnVMed_Y = MyBase.Columns("VMed_Y")
            Me.columnCX1 = MyBase.Columns("CX1")
            Me.columnCod_Prod_2 = MyBase.Columns("Cod_Prod_2")
            Me.columnCX2 = MyBase.Columns("CX2")
            Me.columnCod_Prod_3 = MyBase.Columns("Cod_Prod_3")
            Me.columnPreco_Manual = MyBase.Columns("Preco_Manual")
            Me.columnMdCalc = MyBase.Columns("MdCalc")
            Me.columnDesconto_1 = MyBase.Columns("Desconto_1")
            Me.columnDesconto_2 = MyBase.Columns("Desconto_2")
            Me.columnDesconto_3 = MyBase.Columns("Desconto_3")
            Me.columnAgravamentos = MyBase.Columns("Agravamentos")
            Me.columnNotas = MyBase.Columns("Notas")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCod_Auto = New Global.System.Data.DataColumn("Cod_Auto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Auto)
            Me.columnCod_Cliente = New Global.System.Data.DataColumn("Cod_Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Cliente)
            Me.columnTipo = New Global.System.Data.DataColumn("Tipo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo)
            Me.columnCod_Externo = New Global.System.Data.DataColumn("Cod_Externo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Externo)
            Me.columnQuant = New Global.System.Data.DataColumn("Quant", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuant)
            Me.columnCod_Prod = New Global.System.Data.DataColumn("Cod_Prod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Prod)
            Me.columnMed_X = New Global.System.Data.DataColumn("Med_X", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMed_X)
            Me.columnMed_Y = New Global.System.Data.DataColumn("Med_Y", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMed_Y)
            Me.columnVMed_X = New Global.System.Data.DataColumn("VMed_X", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMed_X)
            Me.columnVMed_Y = New Global.System.Data.DataColumn("VMed_Y", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVMed_Y)
            Me.columnCX1 = New Global.System.Data.DataColumn("CX1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCX1)
            Me.columnCod_Prod_2 = New Global.System.Data.DataColumn("Cod_Prod_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Prod_2)
            Me.columnCX2 = New Global.System.Data.DataColumn("CX2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCX2)
            Me.columnCod_Prod_3 = New Global.System.Data.DataColumn("Cod_Prod_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Prod_3)
            Me.columnPreco_Manual = New Global.System.Data.DataColumn("Preco_Manual", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreco_Manual)
            Me.columnMdCalc = New Global.System.Data.DataColumn("MdCalc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMdCalc)
            Me.columnDesconto_1 = New Global.System.Data.DataColumn("Desconto_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_1)
            Me.columnDesconto_2 = New Global.System.Data.DataColumn("Desconto_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_2)
            Me.columnDesconto_3 = New Global.System.Data.DataColumn("Desconto_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_3)
            Me.columnAgravamentos = New Global.System.Data.DataColumn("Agravamentos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgravamentos)
            Me.columnNotas = New Global.System.Data.DataColumn("Notas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotas)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCod_Auto}, true))
            Me.columnCod_Auto.AutoIncrement = true
            Me.columnCod_Auto.AutoIncrementSeed = -1
            Me.columnCod_Auto.AutoIncrementStep = -1
            Me.columnCod_Auto.AllowDBNull = false
            Me.columnCod_Auto.ReadOnly = true
            Me.columnCod_Auto.Unique = true
            Me.columnCod_Cliente.MaxLength = 30
            Me.columnTipo.MaxLength = 2
            Me.columnCod_Externo.MaxLength = 50
            Me.columnCod_Prod.MaxLength = 30
            Me.columnCX1.MaxLength = 30
            Me.columnCod_Prod_2.MaxLength = 30
            Me.columnCX2.MaxLength = 30
            Me.columnCod_Prod_3.MaxLength = 30
            Me.columnNotas.MaxLength = 160
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewCODIGOS_EXTERNOS_CLIENTE_CBRow() As CODIGOS_EXTERNOS_CLIENTE_CBRow
            Return CType(Me.NewRow,CODIGOS_EXTERNOS_CLIENTE_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CODIGOS_EXTERNOS_CLIENTE_CBRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CODIGOS_EXTERNOS_CLIENTE_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CODIGOS_EXTERNOS_CLIENTE_CBRowChanged(Me, New CODIGOS_EXTERNOS_CLIENTE_CBRowChangeEvent(CType(e.Row,CODIGOS_EXTERNOS_CLIENTE_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CODIGOS_EXTERNOS_CLIENTE_CBRowChanging(Me, New CODIGOS_EXTERNOS_CLIENTE_CBRowChangeEvent(CType(e.Row,CODIGOS_EXTERNOS_CLIENTE_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CODIGOS_EXTERNOS_CLIENTE_CBRowDeleted(Me, New CODIGOS_EXTERNOS_CLIENTE_CBRowChangeEvent(CType(e.Row,CODIGOS_EXTERNOS_CLIENTE_CBRow), e.Action))
        End Sub
        
    End Class
    
End Class
