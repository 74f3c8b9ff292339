Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ABRVDOCSDataTable
        Inherits Global.System.Data.TypedTableBase(Of ABRVDOCSRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Encomenda_For_CPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEncomenda_For_CP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Factura_ForColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactura_For
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Factura_For_CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactura_For_C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Factura_For_CPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFactura_For_CP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Recibo_ForColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecibo_For
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Recibo_For_CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecibo_For_C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Recibo_For_CPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecibo_For_CP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ObraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Obra_CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObra_C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Pag_Auto_For_CPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPag_Auto_For_CP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Pag_Auto_For_CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPag_Auto_For_C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Pag_Auto_CPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPag_Auto_CP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Pag_Auto_CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPag_Auto_C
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ABRVDOCSRow
            Get
                Return CType(Me.Rows(index),ABRVDOCSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ABRVDOCSRowChanging As ABRVDOCSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ABRVDOCSRowChanged As ABRVDOCSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ABRVDOCSRowDeleting As ABRVDOCSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event ABRVDOCSRowDeleted As ABRVDOCSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddABRVDOCSRow(ByVal row As ABRVDOCSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddABRVDOCSRow( _
                    ByVal OrdProdMan As String,  _
                    ByVal OrdProdAuto As String,  _
                    ByVal Factura As String,  _
                    ByVal Recibo As String,  _
                    ByVal Orcamento As String,  _
                    ByVal GRemessa As String,  _
                    ByVal GTransport As String,  _
                    ByVal NtDebito As String,  _
                    ByVal NtCredito As String,  _
                    ByVal VDinh As String,  _
                    ByVal InsAno As Boolean,  _
                    ByVal OrdProdMan_C As Long,  _
                    ByVal OrdProdAuto_C As Long,  _
                    ByVal Factura_C As Long,  _
                    ByVal Recibo_C As Long,  _
                    ByVal Orcamento_C As Long,  _
                    ByVal GRemessa_C As Long,  _
                    ByVal GTransport_C As Long,  _
                    ByVal NtDebito_C As Long,  _
                    ByVal NtCredito_C As Long,  _
                    ByVal VDinh_C As Long,  _
                    ByVal OrdProdMan_CP As Short,  _
                    ByVal OrdProdAuto_CP As Short,  _
                    ByVal Factura_CP As Short,  _
                    ByVal Recibo_CP As Short,  _
                    ByVal Orcamento_CP As Short,  _
                    ByVal Gremessa_CP As Short,  _
                    ByVal GTransport_CP As Short,  _
                    ByVal NtDebito_CP As Short,  _
                    ByVal NtCredito_CP As Short,  _
                    ByVal VDinh_CP As Short,  _
                    ByVal Encomenda_For As String,  _
                    ByVal Encomenda_For_C As Long,  _
                    ByVal Encomenda_For_CP As Short,  _
                    ByVal Factura_For As String,  _
                    ByVal Factura_For_C As Long,  _
                    ByVal Factura_For_CP As Short,  _
                    ByVal Recibo_For As String,  _
                    ByVal Recibo_For_C As Long,  _
                    ByVal Recibo_For_CP As Short,  _
                    ByVal Obra As String,  _
                    ByVal Obra_C As Long,  _
                    ByVal Pag_Auto_For_CP As Short,  _
                    ByVal Pag_Auto_For_C As Long,  _
                    ByVal Pag_Auto_CP As Short,  _
                    ByVal Pag_Auto_C As Long) As ABRVDOCSRow
            Dim rowABRVDOCSRow As ABRVDOCSRow = CType(Me.NewRow,ABRVDOCSRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, OrdProdMan, OrdProdAuto, Factura, Recibo, Orcamento, GRemessa, GTransport, NtDebito, NtCredito, VDinh, InsAno, OrdProdMan_C, OrdProdAuto_C, Factura_C, Recibo_C, Orcamento_C, GRemessa_C, GTransport_C, NtDebito_C, NtCredito_C, VDinh_C, OrdProdMan_CP, OrdProdAuto_CP, Factura_CP, Recibo_CP, Orcamento_CP, Gremessa_CP, GTransport_CP, NtDebito_CP, NtCredito_CP, VDinh_CP, Encomenda_For, Encomenda_For_C, Encomenda_For_CP, Factura_For, Factura_For_C, Factura_For_CP, Recibo_For, Recibo_For_C, Recibo_For_CP, Obra, Obra_C, Pag_Auto_For_CP, Pag_Auto_For_C, Pag_Auto_CP, Pag_Auto_C}
            rowABRVDOCSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowABRVDOCSRow)
            Return rowABRVDOCSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByChave(ByVal Chave As Integer) As ABRVDOCSRow
            Return CType(Me.Rows.Find(New Object() {Chave}),ABRVDOCSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ABRVDOCSDataTable = CType(MyBase.Clone,ABRVDOCSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ABRVDOCSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnChave = MyBase.Columns("Chave")
            Me.columnOrdProdMan = MyBase.Columns("OrdProdMan")
            Me.columnOrdProdAuto = MyBase.Columns("OrdProdAuto")
            Me.columnFactura = MyBase.Columns("Factura")
            Me.columnRecibo = MyBase.Columns("Recibo")
            Me.columnOrcamento = MyBase.Columns("Orcamento")
            Me.columnGRemessa = MyBase.Columns("GRemessa")
            Me.columnGTransport = MyBase.Columns("GTransport")
            Me.columnNtDebito = MyBase.Columns("NtDebito")
            Me.columnNtCredito = MyBase.Columns("NtCredito")
            Me.columnVDinh = MyBase.Columns("VDinh")
            Me.columnInsAno = MyBase.Columns("InsAno")
            Me.columnOrdProdMan_C = MyBase.Columns("OrdProdMan_C")
            Me.columnOrdProdAuto_C = MyBase.Columns("OrdProdAuto_C")
            Me.columnFactura_C = MyBase.Columns("Factura_C")
            Me.columnRecibo_C = MyBase.Columns("Recibo_C")
            Me.columnOrcamento_C = MyBase.Columns("Orcamento_C")
            Me.columnGRemessa_C = MyBase.Columns("GRemessa_C")
            Me.columnGTransport_C = MyBase.Columns("GTransport_C")
            Me.columnNtDebito_C = MyBase.Columns("NtDebito_C")
            Me.columnNtCredito_C = MyBase.Columns("NtCredito_C")
            Me.columnVDinh_C = MyBase.Columns("VDinh_C")
            Me.columnOrdProdMan_CP = MyBase.Columns("OrdProdMan_CP")
            Me.columnOrdProdAuto_CP = MyBase.Columns("OrdProdAuto_CP")
            Me.columnFactura_CP = MyBase.Columns("Factura_CP")
            Me.columnRecibo_CP = MyBase.Columns("Recibo_CP")
            Me.columnOrcamento_CP = MyBase.Columns("Orcamento_CP")
            Me.columnGremessa_CP = MyBase.Columns("Gremessa_CP")
            Me.columnGTransport_CP = MyBase.Columns("GTransport_CP")
            Me.columnNtDebito_CP = MyBase.Columns("NtDebito_CP")
            Me.columnNtCredito_CP = MyBase.Columns("NtCredito_CP")
            Me.columnVDinh_CP = MyBase.Columns("VDinh_CP")
            Me.columnEncomenda_For = MyBase.Columns("Encomenda_For")
            Me.columnEncomenda_For_C = MyBase.Columns("Encomenda_For_C")
            Me.columnEncomenda_For_CP = MyBase.Columns("Encomenda_For_CP")
            Me.columnFactura_For = MyBase.Columns("Factura_For")
            Me.columnFactura_For_C = MyBase.Columns("Factura_For_C")
            Me.columnFactura_For_CP = MyBase.Columns("Factura_For_CP")
            Me.columnRecibo_For = MyBase.Columns("Recibo_For")
            Me.columnRecibo_For_C = MyBase.Columns("Recibo_For_C")
            Me.columnRecibo_For_CP = MyBase.Columns("Recibo_For_CP")
            Me.columnObra = MyBase.Columns("Obra")
            Me.columnObra_C = MyBase.Columns("Obra_C")
            Me.columnPag_Auto_For_CP = MyBase.Columns("Pag_Auto_For_CP")
            Me.columnPag_Auto_For_C = MyBase.Columns("Pag_Auto_For_C")
            Me.columnPag_Auto_CP = MyBase.Columns("Pag_Auto_CP")
            Me.columnPag_Auto_C = MyBase.Columns("Pag_Auto_C")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnChave = New Global.System.Data.DataColumn("Chave", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChave)
            Me.columnOrdProdMan = New Global.System.Data.DataColumn("OrdProdMan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdProdMan)
            Me.columnOrdProdAuto = New Global.System.Data.DataColumn("OrdProdAuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdProdAuto)
            Me.columnFactura = New Global.System.Data.DataColumn("Factura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactura)
            Me.columnRecibo = New Global.System.Data.DataColumn("Recibo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecibo)
            Me.columnOrcamento = New Global.System.Data.DataColumn("Orcamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrcamento)
            Me.columnGRemessa = New Global.System.Data.DataColumn("GRemessa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRemessa)
            Me.columnGTransport = New Global.System.Data.DataColumn("GTransport", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGTransport)
            Me.columnNtDebito = New Global.System.Data.DataColumn("NtDebito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNtDebito)
            Me.columnNtCredito = New Global.System.Data.DataColumn("NtCredito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNtCredito)
            Me.columnVDinh = New Global.System.Data.DataColumn("VDinh", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDinh)
            Me.columnInsAno = New Global.System.Data.DataColumn("InsAno", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsAno)
            Me.columnOrdProdMan_C = New Global.System.Data.DataColumn("OrdProdMan_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdProdMan_C)
            Me.columnOrdProdAuto_C = New Global.System.Data.DataColumn("OrdProdAuto_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdProdAuto_C)
            Me.columnFactura_C = New Global.System.Data.DataColumn("Factura_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactura_C)
            Me.columnRecibo_C = New Global.System.Data.DataColumn("Recibo_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecibo_C)
            Me.columnOrcamento_C = New Global.System.Data.DataColumn("Orcamento_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrcamento_C)
            Me.columnGRemessa_C = New Global.System.Data.DataColumn("GRemessa_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRemessa_C)
            Me.columnGTransport_C = New Global.System.Data.DataColumn("GTransport_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGTransport_C)
            Me.columnNtDebito_C = New Global.System.Data.DataColumn("NtDebito_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNtDebito_C)
            Me.columnNtCredito_C = New Global.System.Data.DataColumn("NtCredito_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNtCredito_C)
            Me.columnVDinh_C = New Global.System.Data.DataColumn("VDinh_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDinh_C)
            Me.columnOrdProdMan_CP = New Global.System.Data.DataColumn("OrdProdMan_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdProdMan_CP)
            Me.columnOrdProdAuto_CP = New Global.System.Data.DataColumn("OrdProdAuto_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdProdAuto_CP)
            Me.columnFactura_CP = New Global.System.Data.DataColumn("Factura_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactura_CP)
            Me.columnRecibo_CP = New Global.System.Data.DataColumn("Recibo_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecibo_CP)
            Me.columnOrcamento_CP = New Global.System.Data.DataColumn("Orcamento_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrcamento_CP)
            Me.columnGremessa_CP = New Global.System.Data.DataColumn("Gremessa_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGremessa_CP)
            Me.columnGTransport_CP = New Global.System.Data.DataColumn("GTransport_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGTransport_CP)
            Me.columnNtDebito_CP = New Global.System.Data.DataColumn("NtDebito_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNtDebito_CP)
            Me.columnNtCredito_CP = New Global.System.Data.DataColumn("NtCredito_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNtCredito_CP)
            Me.columnVDinh_CP = New Global.System.Data.DataColumn("VDinh_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVDinh_CP)
            Me.columnEncomenda_For = New Global.System.Data.DataColumn("Encomenda_For", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEncomenda_For)
            Me.columnEncomenda_For_C = New Global.System.Data.DataColumn("Encomenda_For_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEncomenda_For_C)
            Me.columnEncomenda_For_CP = New Global.System.Data.DataColumn("Encomenda_For_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEncomenda_For_CP)
            Me.columnFactura_For = New Global.System.Data.DataColumn("Factura_For", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactura_For)
            Me.columnFactura_For_C = New Global.System.Data.DataColumn("Factura_For_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactura_For_C)
            Me.columnFactura_For_CP = New Global.System.Data.DataColumn("Factura_For_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactura_For_CP)
            Me.columnRecibo_For = New Global.System.Data.DataColumn("Recibo_For", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecibo_For)
            Me.columnRecibo_For_C = New Global.System.Data.DataColumn("Recibo_For_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecibo_For_C)
            Me.columnRecibo_For_CP = New Global.System.Data.DataColumn("Recibo_For_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecibo_For_CP)
            Me.columnObra = New Global.System.Data.DataColumn("Obra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObra)
            Me.columnObra_C = New Global.System.Data.DataColumn("Obra_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObra_C)
            Me.columnPag_Auto_For_CP = New Global.System.Data.DataColumn("Pag_Auto_For_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPag_Auto_For_CP)
            Me.columnPag_Auto_For_C = New Global.System.Data.DataColumn("Pag_Auto_For_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPag_Auto_For_C)
            Me.columnPag_Auto_CP = New Global.System.Data.DataColumn("Pag_Auto_CP", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPag_Auto_CP)
            Me.columnPag_Auto_C = New Global.System.Data.DataColumn("Pag_Auto_C", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPag_Auto_C)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnChave}, true))
            Me.columnChave.AutoIncrement = true
            Me.columnChave.AllowDBNull = false
            Me.columnChave.ReadOnly = true
            Me.columnChave.Unique = true
            Me.columnOrdProdMan.MaxLength = 10
            Me.columnOrdProdAuto.MaxLength = 10
            Me.columnFactura.MaxLength = 10
            Me.columnRecibo.MaxLength = 10
            Me.columnOrcamento.MaxLength = 10
            Me.columnGRemessa.MaxLength = 10
            Me.columnGTransport.MaxLength = 10
            Me.columnNtDebito.MaxLength = 10
            Me.columnNtCredito.MaxLength = 10
            Me.columnVDinh.MaxLength = 10
            Me.columnEncomenda_For.MaxLength = 10
            Me.columnFactura_For.MaxLength = 10
            Me.columnRecibo_For.MaxLength = 10
            Me.columnObra.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewABRVDOCSRow() As ABRVDOCSRow
            Return CType(Me.NewRow,ABRVDOCSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ABRVDOCSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ABRVDOCSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ABRVDOCSRowChangedEvent) Is Nothing) Then
                RaiseEvent ABRVDOCSRowChanged(Me, New ABRVDOCSRowChangeEvent(CType(e.Row,ABRVDOCSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ABRVDOCSRowChangingEvent) Is Nothing) Then
                RaiseEvent ABRVDOCSRowChanging(Me, New ABRVDOCSRowChangeEvent(CType(e.Row,ABRVDOCSRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
