Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DOCFINAL_LNDataTable
        Inherits Global.System.Data.TypedTableBase(Of DOCFINAL_LNRow)
        
        Private columnCodigo_Auto As Global.System.Data.DataColumn
        
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnCod_Prod As Global.System.Data.DataColumn
        
        Private columnQuantidade As Global.System.Data.DataColumn
        
        Private columnLargura As Global.System.Data.DataColumn
        
        Private columnAltura As Global.System.Data.DataColumn
        
        Private columnVLargura As Global.System.Data.DataColumn
        
        Private columnVAltura As Global.System.Data.DataColumn
        
        Private columnCBarras As Global.System.Data.DataColumn
        
        Private columnArea As Global.System.Data.DataColumn
        
        Private columnPeso_Unit As Global.System.Data.DataColumn
        
        Private columnPeso_TL As Global.System.Data.DataColumn
        
        Private columnCodWork As Global.System.Data.DataColumn
        
        Private columnNotas As Global.System.Data.DataColumn
        
        Private columnTpProd As Global.System.Data.DataColumn
        
        Private columnCaixaDp As Global.System.Data.DataColumn
        
        Private columnCod_Prod_Dp As Global.System.Data.DataColumn
        
        Private columnCaixaTrp As Global.System.Data.DataColumn
        
        Private columnCod_Prod_Trp As Global.System.Data.DataColumn
        
        Private columnDescricao As Global.System.Data.DataColumn
        
        Private columnArestaMM As Global.System.Data.DataColumn
        
        Private columnArea_Unit As Global.System.Data.DataColumn
        
        Private columnPreco_M2 As Global.System.Data.DataColumn
        
        Private columnPreco_Unit As Global.System.Data.DataColumn
        
        Private columnDescontos As Global.System.Data.DataColumn
        
        Private columnPreco_Total As Global.System.Data.DataColumn
        
        Private columnDesconto_1 As Global.System.Data.DataColumn
        
        Private columnDesconto_2 As Global.System.Data.DataColumn
        
        Private columnDesconto_3 As Global.System.Data.DataColumn
        
        Private columnNArestasLarg As Global.System.Data.DataColumn
        
        Private columnNArestasAlt As Global.System.Data.DataColumn
        
        Private columnInstalacao As Global.System.Data.DataColumn
        
        Private columnNPerfilAlt As Global.System.Data.DataColumn
        
        Private columnNPerfilLarg As Global.System.Data.DataColumn
        
        Private columnForma As Global.System.Data.DataColumn
        
        Private columnPronto As Global.System.Data.DataColumn
        
        Private columnExecuting As Global.System.Data.DataColumn
        
        Private columnOptimizado As Global.System.Data.DataColumn
        
        Private columnOptimizado2 As Global.System.Data.DataColumn
        
        Private columnOptimizado3 As Global.System.Data.DataColumn
        
        Private columnLinha As Global.System.Data.DataColumn
        
        Private columnAreaOptz As Global.System.Data.DataColumn
        
        Private columnExport_GRM As Global.System.Data.DataColumn
        
        Private columnExport_GT As Global.System.Data.DataColumn
        
        Private columnExport_GTO As Global.System.Data.DataColumn
        
        Private columnExport_OP As Global.System.Data.DataColumn
        
        Private columnExport_OPNC As Global.System.Data.DataColumn
        
        Private columnExport_OPM As Global.System.Data.DataColumn
        
        Private columnExport_FT As Global.System.Data.DataColumn
        
        Private columnExport_ORC As Global.System.Data.DataColumn
        
        Private columnExport_OPMT As Global.System.Data.DataColumn
        
        Private columnExport_NTD As Global.System.Data.DataColumn
        
        Private columnExport_NTC As Global.System.Data.DataColumn
        
        Private columnExport_VND As Global.System.Data.DataColumn
        
        Private columnCodGRM As Global.System.Data.DataColumn
        
        Private columnCodGT As Global.System.Data.DataColumn
        
        Private columnCodGTO As Global.System.Data.DataColumn
        
        Private columnCodOP As Global.System.Data.DataColumn
        
        Private columnCodOPNC As Global.System.Data.DataColumn
        
        Private columnCodOPM As Global.System.Data.DataColumn
        
        Private columnCodFT As Global.System.Data.DataColumn
        
        Private columnCodORC As Global.System.Data.DataColumn
        
        Private columnCodOPMT As Global.System.Data.DataColumn
        
        Private columnCodNTD As Global.System.Data.DataColumn
        
        Private columnCodNTC As Global.System.Data.DataColumn
        
        Private columnCodVND As Global.System.Data.DataColumn
        
        Private columnPrioritario As Global.System.Data.DataColumn
        
        Private columnExport_DEV As Global.System.Data.DataColumn
        
        Private columnExport_ENC As Global.System.Data.DataColumn
        
        Private columnExport_EMP As Global.System.Data.DataColumn
        
        Private columnCodDEV As Global.System.Data.DataColumn
        
        Private columnCodENC As Global.System.Data.DataColumn
        
        Private columnCodEMP As Global.System.Data.DataColumn
        
        Private columnQuantProduzir As Global.System.Data.DataColumn
        
        Private columnArestaMM_2 As Global.System.Data.DataColumn
        
        Private columnArestaMM_3 As Global.System.Data.DataColumn
        
        Private columnQuantProduzido As Global.System.Data.DataColumn
        
        Private columnUMedida As Global.System.Data.DataColumn
        
        Private columnValor1 As Global.System.Data.DataColumn
        
        Private columnValor2 As Global.System.Data.DataColumn
        
        Private columnValor3 As Global.System.Data.DataColumn
        
        Private columnPrecoBase As Global.System.Data.DataColumn
        
        Private columnValorCXDP As Global.System.Data.DataColumn
        
        Private columnValorCXTP As Global.System.Data.DataColumn
        
        Private columnPrecoManual As Global.System.Data.DataColumn
        
        Private columnTaxa_Iva As Global.System.Data.DataColumn
        
        Private columnValor_Iva As Global.System.Data.DataColumn
        
        Private columnReferencia As Global.System.Data.DataColumn
        
        Private columnAgravamentos As Global.System.Data.DataColumn
        
        Private columnLargOpti_1 As Global.System.Data.DataColumn
        
        Private columnLargOpti_2 As Global.System.Data.DataColumn
        
        Private columnAltOpti_1 As Global.System.Data.DataColumn
        
        Private columnAltOpti_2 As Global.System.Data.DataColumn
        
        Private columnLargOpti_3 As Global.System.Data.DataColumn
        
        Private columnAltOpti_3 As Global.System.Data.DataColumn
        
        Private columnDecalado As Global.System.Data.DataColumn
        
        Private columnArea_Unit_Optz As Global.System.Data.DataColumn
        
        Private columnArea_Total_Optz As Global.System.Data.DataColumn
        
        Private columnPeso_Unit_Optz As Global.System.Data.DataColumn
        
        Private columnPeso_Total_Optz As Global.System.Data.DataColumn
        
        Private columnCod_NC As Global.System.Data.DataColumn
        
        Private columnExport_NC As Global.System.Data.DataColumn
        
        Private columnCodFornecedor As Global.System.Data.DataColumn
        
        Private columnExport_FT_FC As Global.System.Data.DataColumn
        
        Private columnCodFT_FC As Global.System.Data.DataColumn
        
        Private columnExport_GRM_FC As Global.System.Data.DataColumn
        
        Private columnCodGRM_FC As Global.System.Data.DataColumn
        
        Private columnExport_GT_FC As Global.System.Data.DataColumn
        
        Private columnCodGT_FC As Global.System.Data.DataColumn
        
        Private columnExport_GTO_FC As Global.System.Data.DataColumn
        
        Private columnCodGTO_FC As Global.System.Data.DataColumn
        
        Private columnExport_VND_FC As Global.System.Data.DataColumn
        
        Private columnCodVND_FC As Global.System.Data.DataColumn
        
        Private columnMdCalc As Global.System.Data.DataColumn
        
        Private columnChMdCalc As Global.System.Data.DataColumn
        
        Private columnCPrdDesc As Global.System.Data.DataColumn
        
        Private columnQtCPrd As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DOCFINAL_LN"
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
        Public ReadOnly Property Cod_ProdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Prod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QuantidadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantidade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LarguraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLargura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AlturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VLarguraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVLargura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VAlturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVAltura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CBarrasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCBarras
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Peso_UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeso_Unit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Peso_TLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeso_TL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodWorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodWork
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TpProdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTpProd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CaixaDpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaixaDp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_Prod_DpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Prod_Dp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CaixaTrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaixaTrp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_Prod_TrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Prod_Trp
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
        Public ReadOnly Property ArestaMMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArestaMM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Area_UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea_Unit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Preco_M2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreco_M2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Preco_UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreco_Unit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescontosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescontos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Preco_TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreco_Total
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
        Public ReadOnly Property NArestasLargColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNArestasLarg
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
        Public ReadOnly Property InstalacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInstalacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NPerfilAltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPerfilAlt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NPerfilLargColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPerfilLarg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FormaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProntoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPronto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ExecutingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExecuting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OptimizadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOptimizado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Optimizado2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOptimizado2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Optimizado3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOptimizado3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LinhaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AreaOptzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaOptz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_GRMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_GRM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_GTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_GT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_GTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_GTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_OPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_OP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_OPNCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_OPNC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_OPMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_OPM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_FTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_FT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_ORCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_ORC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_OPMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_OPMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_NTDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_NTD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_NTCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_NTC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_VNDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_VND
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodGRMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodGRM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodGTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodGT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodGTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodGTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodOPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodOP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodOPNCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodOPNC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodOPMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodOPM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodFTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodFT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodORCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodORC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodOPMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodOPMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodNTDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodNTD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodNTCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodNTC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodVNDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodVND
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrioritarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrioritario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_DEVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_DEV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_ENCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_ENC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_EMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_EMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodDEVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDEV
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodENCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodENC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodEMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodEMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QuantProduzirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantProduzir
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCFINAL_LNRowChanging As DOCFINAL_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCFINAL_LNRowChanged As DOCFINAL_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCFINAL_LNRowDeleting As DOCFINAL_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCFINAL_LNRowDeleted As DOCFINAL_LNRowChangeEventHandler
        
    End Class
    
End Class
