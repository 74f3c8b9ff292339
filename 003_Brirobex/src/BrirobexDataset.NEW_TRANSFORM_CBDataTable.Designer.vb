Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class NEW_TRANSFORM_CBDataTable
        Inherits Global.System.Data.TypedTableBase(Of NEW_TRANSFORM_CBRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnDescricao As Global.System.Data.DataColumn
        
        Private columnMdCalculo As Global.System.Data.DataColumn
        
        Private columnTipoTR As Global.System.Data.DataColumn
        
        Private columnModificado As Global.System.Data.DataColumn
        
        Private columnAutomatico As Global.System.Data.DataColumn
        
        Private columnPAgravar As Global.System.Data.DataColumn
        
        Private columnAutomatico_DP As Global.System.Data.DataColumn
        
        Private columnID_TB_Precos As Global.System.Data.DataColumn
        
        Private columnHasArestasOmissao As Global.System.Data.DataColumn
        
        Private columnNArestasAlt As Global.System.Data.DataColumn
        
        Private columnNArestasLarg As Global.System.Data.DataColumn
        
        Private columnArestaMM As Global.System.Data.DataColumn
        
        Private columnArestaMM_2 As Global.System.Data.DataColumn
        
        Private columnArestaMM_3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "NEW_TRANSFORM_CB"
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
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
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
        Public ReadOnly Property DescricaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MdCalculoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMdCalculo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoTRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoTR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ModificadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModificado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AutomaticoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutomatico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PAgravarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPAgravar
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Automatico_DPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutomatico_DP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ID_TB_PrecosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_TB_Precos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HasArestasOmissaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHasArestasOmissao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NArestasAltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNArestasAlt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NArestasLargColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNArestasLarg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ArestaMMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArestaMM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ArestaMM_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArestaMM_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ArestaMM_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnArestaMM_3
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As NEW_TRANSFORM_CBRow
            Get
                Return CType(Me.Rows(index),NEW_TRANSFORM_CBRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event NEW_TRANSFORM_CBRowChanging As NEW_TRANSFORM_CBRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event NEW_TRANSFORM_CBRowChanged As NEW_TRANSFORM_CBRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event NEW_TRANSFORM_CBRowDeleting As NEW_TRANSFORM_CBRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event NEW_TRANSFORM_CBRowDeleted As NEW_TRANSFORM_CBRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddNEW_TRANSFORM_CBRow(ByVal row As NEW_TRANSFORM_CBRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddNEW_TRANSFORM_CBRow(ByVal Codigo As String, ByVal Descricao As String, ByVal MdCalculo As Integer, ByVal TipoTR As String, ByVal Modificado As String, ByVal Automatico As Boolean, ByVal PAgravar As Boolean, ByVal Automatico_DP As Boolean, ByVal parentTBPRECOS_CBRowByTBPRECOS_CB_NEW_TRANSFORM_CB As TBPRECOS_CBRow, ByVal HasArestasOmissao As Boolean, ByVal NArestasAlt As Byte, ByVal NArestasLarg As Byte, ByVal ArestaMM As Byte, ByVal ArestaMM_2 As Byte, ByVal ArestaMM_3 As Byte) As NEW_TRANSFORM_CBRow
            Dim rowNEW_TRANSFORM_CBRow As NEW_TRANSFORM_CBRow = CType(Me.NewRow,NEW_TRANSFORM_CBRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Codigo, Descricao, MdCalculo, TipoTR, Modificado, Automatico, PAgravar, Automatico_DP, Nothing, HasArestasOmissao, NArestasAlt, NArestasLarg, ArestaMM, ArestaMM_2, ArestaMM_3}
            If (Not (parentTBPRECOS_CBRowByTBPRECOS_CB_NEW_TRANSFORM_CB) Is Nothing) Then
                columnValuesArray(9) = parentTBPRECOS_CBRowByTBPRECOS_CB_NEW_TRANSFORM_CB(0)
            End If
            rowNEW_TRANSFORM_CBRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNEW_TRANSFORM_CBRow)
            Return rowNEW_TRANSFORM_CBRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByID(ByVal ID As Long) As NEW_TRANSFORM_CBRow
            Return CType(Me.Rows.Find(New Object() {ID}),NEW_TRANSFORM_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NEW_TRANSFORM_CBDataTable = CType(MyBase.Clone,NEW_TRANSFORM_CBDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NEW_TRANSFORM_CBDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnDescricao = MyBase.Columns("Descricao")
            Me.columnMdCalculo = MyBase.Columns("MdCalculo")
            Me.columnTipoTR = MyBase.Columns("TipoTR")
            Me.columnModificado = MyBase.Columns("Modificado")
            Me.columnAutomatico = MyBase.Columns("Automatico")
            Me.columnPAgravar = MyBase.Columns("PAgravar")
            Me.columnAutomatico_DP = MyBase.Columns("Automatico_DP")
            Me.columnID_TB_Precos = MyBase.Columns("ID_TB_Precos")
            Me.columnHasArestasOmissao = MyBase.Columns("HasArestasOmissao")
            Me.columnNArestasAlt = MyBase.Columns("NArestasAlt")
            Me.columnNArestasLarg = MyBase.Columns("NArestasLarg")
            Me.columnArestaMM = MyBase.Columns("ArestaMM")
            Me.columnArestaMM_2 = MyBase.Columns("ArestaMM_2")
            Me.columnArestaMM_3 = MyBase.Columns("ArestaMM_3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnDescricao = New Global.System.Data.DataColumn("Descricao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescricao)
            Me.columnMdCalculo = New Global.System.Data.DataColumn("MdCalculo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMdCalculo)
            Me.columnTipoTR = New Global.System.Data.DataColumn("TipoTR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoTR)
            Me.columnModificado = New Global.System.Data.DataColumn("Modificado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModificado)
            Me.columnAutomatico = New Global.System.Data.DataColumn("Automatico", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutomatico)
            Me.columnPAgravar = New Global.System.Data.DataColumn("PAgravar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAgravar)
            Me.columnAutomatico_DP = New Global.System.Data.DataColumn("Automatico_DP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutomatico_DP)
            Me.columnID_TB_Precos = New Global.System.Data.DataColumn("ID_TB_Precos", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_TB_Precos)
            Me.columnHasArestasOmissao = New Global.System.Data.DataColumn("HasArestasOmissao", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasArestasOmissao)
            Me.columnNArestasAlt = New Global.System.Data.DataColumn("NArestasAlt", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNArestasAlt)
            Me.columnNArestasLarg = New Global.System.Data.DataColumn("NArestasLarg", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNArestasLarg)
            Me.columnArestaMM = New Global.System.Data.DataColumn("ArestaMM", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArestaMM)
            Me.columnArestaMM_2 = New Global.System.Data.DataColumn("ArestaMM_2", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArestaMM_2)
            Me.columnArestaMM_3 = New Global.System.Data.DataColumn("ArestaMM_3", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArestaMM_3)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnCodigo.AllowDBNull = false
            Me.columnCodigo.MaxLength = 50
            Me.columnDescricao.MaxLength = 50
            Me.columnTipoTR.MaxLength = 50
            Me.columnModificado.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewNEW_TRANSFORM_CBRow() As NEW_TRANSFORM_CBRow
            Return CType(Me.NewRow,NEW_TRANSFORM_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NEW_TRANSFORM_CBRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NEW_TRANSFORM_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent NEW_TRANSFORM_CBRowChanged(Me, New NEW_TRANSFORM_CBRowChangeEvent(CType(e.Row,NEW_TRANSFORM_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent NEW_TRANSFORM_CBRowChanging(Me, New NEW_TRANSFORM_CBRowChangeEvent(CType(e.Row,NEW_TRANSFORM_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent NEW_TRANSFORM_CBRowDeleted(Me, New NEW_TRANSFORM_CBRowChangeEvent(CType(e.Row,NEW_TRANSFORM_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent NEW_TRANSFORM_CBRowDeleting(Me, New NEW_TRANSFORM_CBRowChangeEvent(CType(e.Row,NEW_TRANSFORM_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveNEW_TRANSFORM_CBRow(ByVal row As NEW_TRANSFORM_CBRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
