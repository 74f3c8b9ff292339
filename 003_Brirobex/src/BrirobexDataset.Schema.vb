Option Strict Off
Option Explicit On

' Parts of the generated BrirobexDataset that no split piece holds (the DataSet's table
' properties, InitClass with its relations, the RowChangeEventHandler delegates, and the missing
' members of some DataTable and event classes), written in the generator's own form from the
' columns, relations and rows that the other pieces declare.
Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TIPOS_DESCONTOS() As TIPOS_DESCONTOSDataTable
        Get
            Return Me.tableTIPOS_DESCONTOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TIPOS_IVA() As TIPOS_IVADataTable
        Get
            Return Me.tableTIPOS_IVA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VIATURAS() As VIATURASDataTable
        Get
            Return Me.tableVIATURAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ZONAS() As ZONASDataTable
        Get
            Return Me.tableZONAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PAISES() As PAISESDataTable
        Get
            Return Me.tablePAISES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DEPARTAMENTOS() As DEPARTAMENTOSDataTable
        Get
            Return Me.tableDEPARTAMENTOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FUNCIONARIOS() As FUNCIONARIOSDataTable
        Get
            Return Me.tableFUNCIONARIOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property COND_PAGAMENTO() As COND_PAGAMENTODataTable
        Get
            Return Me.tableCOND_PAGAMENTO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ON_USERS2() As ON_USERS2DataTable
        Get
            Return Me.tableON_USERS2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ARMAZENS() As ARMAZENSDataTable
        Get
            Return Me.tableARMAZENS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CAVALETES() As CAVALETESDataTable
        Get
            Return Me.tableCAVALETES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CORES() As CORESDataTable
        Get
            Return Me.tableCORES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UMEDIDA() As UMEDIDADataTable
        Get
            Return Me.tableUMEDIDA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PRODUTOS() As PRODUTOSDataTable
        Get
            Return Me.tablePRODUTOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MODO_CALCULO() As MODO_CALCULODataTable
        Get
            Return Me.tableMODO_CALCULO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AGDIMENSIONAIS() As AGDIMENSIONAISDataTable
        Get
            Return Me.tableAGDIMENSIONAIS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AGFORMAS() As AGFORMASDataTable
        Get
            Return Me.tableAGFORMAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TRANSFORM_CB() As TRANSFORM_CBDataTable
        Get
            Return Me.tableTRANSFORM_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TRANSFORM_LN() As TRANSFORM_LNDataTable
        Get
            Return Me.tableTRANSFORM_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TIPOS_TRANSFORM() As TIPOS_TRANSFORMDataTable
        Get
            Return Me.tableTIPOS_TRANSFORM
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CATEGORIAS() As CATEGORIASDataTable
        Get
            Return Me.tableCATEGORIAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ABRVDOCS() As ABRVDOCSDataTable
        Get
            Return Me.tableABRVDOCS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LOTES_CB() As LOTES_CBDataTable
        Get
            Return Me.tableLOTES_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LOTES_LN() As LOTES_LNDataTable
        Get
            Return Me.tableLOTES_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Produto_a_produzir() As Produto_a_produzirDataTable
        Get
            Return Me.tableProduto_a_produzir
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Produto_Produzido() As Produto_ProduzidoDataTable
        Get
            Return Me.tableProduto_Produzido
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property A_Produzir_Cliente() As A_Produzir_ClienteDataTable
        Get
            Return Me.tableA_Produzir_Cliente
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Produzido_Cliente() As Produzido_ClienteDataTable
        Get
            Return Me.tableProduzido_Cliente
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property A_Produzir_Cliente_MAN() As A_Produzir_Cliente_MANDataTable
        Get
            Return Me.tableA_Produzir_Cliente_MAN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Produto_a_Produzir_MAN() As Produto_a_Produzir_MANDataTable
        Get
            Return Me.tableProduto_a_Produzir_MAN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Produto_Produzido_MAN() As Produto_Produzido_MANDataTable
        Get
            Return Me.tableProduto_Produzido_MAN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Produzido_Cliente_MAN() As Produzido_Cliente_MANDataTable
        Get
            Return Me.tableProduzido_Cliente_MAN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DELETEPASS() As DELETEPASSDataTable
        Get
            Return Me.tableDELETEPASS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CAPACIDADES_PROD() As CAPACIDADES_PRODDataTable
        Get
            Return Me.tableCAPACIDADES_PROD
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CONFIGURACOES() As CONFIGURACOESDataTable
        Get
            Return Me.tableCONFIGURACOES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PRODUTOS_FORNECEDORES() As PRODUTOS_FORNECEDORESDataTable
        Get
            Return Me.tablePRODUTOS_FORNECEDORES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RECIBOS_CB() As RECIBOS_CBDataTable
        Get
            Return Me.tableRECIBOS_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RECIBOS_LN() As RECIBOS_LNDataTable
        Get
            Return Me.tableRECIBOS_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RECIBOS_FOR_LN() As RECIBOS_FOR_LNDataTable
        Get
            Return Me.tableRECIBOS_FOR_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RECIBOS_FOR_CB() As RECIBOS_FOR_CBDataTable
        Get
            Return Me.tableRECIBOS_FOR_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OBRAS() As OBRASDataTable
        Get
            Return Me.tableOBRAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PRODUTOS_CLIENTES() As PRODUTOS_CLIENTESDataTable
        Get
            Return Me.tablePRODUTOS_CLIENTES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MOLDES_CB() As MOLDES_CBDataTable
        Get
            Return Me.tableMOLDES_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MOLDES_LN() As MOLDES_LNDataTable
        Get
            Return Me.tableMOLDES_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOCUMENTO_CB() As DOCUMENTO_CBDataTable
        Get
            Return Me.tableDOCUMENTO_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOCUMENTO_LN() As DOCUMENTO_LNDataTable
        Get
            Return Me.tableDOCUMENTO_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOCUMENTO_WORK_CB() As DOCUMENTO_WORK_CBDataTable
        Get
            Return Me.tableDOCUMENTO_WORK_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOCUMENTO_WORK_LN() As DOCUMENTO_WORK_LNDataTable
        Get
            Return Me.tableDOCUMENTO_WORK_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOCUMENTO_B() As DOCUMENTO_BDataTable
        Get
            Return Me.tableDOCUMENTO_B
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TIPOS_DOCUMENTOS() As TIPOS_DOCUMENTOSDataTable
        Get
            Return Me.tableTIPOS_DOCUMENTOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PERFIL_VD_DOCUMENTO() As PERFIL_VD_DOCUMENTODataTable
        Get
            Return Me.tablePERFIL_VD_DOCUMENTO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOCUMENTO_WORK_LN_2() As DOCUMENTO_WORK_LN_2DataTable
        Get
            Return Me.tableDOCUMENTO_WORK_LN_2
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOCUMENTO_WORK_LN_3() As DOCUMENTO_WORK_LN_3DataTable
        Get
            Return Me.tableDOCUMENTO_WORK_LN_3
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TABELA_MOLDES_CB() As TABELA_MOLDES_CBDataTable
        Get
            Return Me.tableTABELA_MOLDES_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TABELA_MOLDES_LN() As TABELA_MOLDES_LNDataTable
        Get
            Return Me.tableTABELA_MOLDES_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SMSS() As SMSSDataTable
        Get
            Return Me.tableSMSS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FABRICANTES_MAQUINAS() As FABRICANTES_MAQUINASDataTable
        Get
            Return Me.tableFABRICANTES_MAQUINAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MAQUINAS() As MAQUINASDataTable
        Get
            Return Me.tableMAQUINAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LINHA_MAQUINAS() As LINHA_MAQUINASDataTable
        Get
            Return Me.tableLINHA_MAQUINAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property View_Maquinas() As View_MaquinasDataTable
        Get
            Return Me.tableView_Maquinas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Optimizacoes() As OptimizacoesDataTable
        Get
            Return Me.tableOptimizacoes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Waste() As WasteDataTable
        Get
            Return Me.tableWaste
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SheetInfo() As SheetInfoDataTable
        Get
            Return Me.tableSheetInfo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Cut() As CutDataTable
        Get
            Return Me.tableCut
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Piece() As PieceDataTable
        Get
            Return Me.tablePiece
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AGRAVAMENTOS_LINHA() As AGRAVAMENTOS_LINHADataTable
        Get
            Return Me.tableAGRAVAMENTOS_LINHA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GRUPOS_TRABALHOS() As GRUPOS_TRABALHOSDataTable
        Get
            Return Me.tableGRUPOS_TRABALHOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EMPRESA() As EMPRESADataTable
        Get
            Return Me.tableEMPRESA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EMPRESA1() As EMPRESA1DataTable
        Get
            Return Me.tableEMPRESA1
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CONTAS_SNC() As CONTAS_SNCDataTable
        Get
            Return Me.tableCONTAS_SNC
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TBPRECOS_CB() As TBPRECOS_CBDataTable
        Get
            Return Me.tableTBPRECOS_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TBPRECOS_LN() As TBPRECOS_LNDataTable
        Get
            Return Me.tableTBPRECOS_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PAGAMENTO_AUTO_FORN_CB() As PAGAMENTO_AUTO_FORN_CBDataTable
        Get
            Return Me.tablePAGAMENTO_AUTO_FORN_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PAGAMENTO_AUTO_FORN_LN() As PAGAMENTO_AUTO_FORN_LNDataTable
        Get
            Return Me.tablePAGAMENTO_AUTO_FORN_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PAGAMENTO_AUTO_CLI_CB() As PAGAMENTO_AUTO_CLI_CBDataTable
        Get
            Return Me.tablePAGAMENTO_AUTO_CLI_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PAGAMENTO_AUTO_CLI_LN() As PAGAMENTO_AUTO_CLI_LNDataTable
        Get
            Return Me.tablePAGAMENTO_AUTO_CLI_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LOTES_TEMP_CB() As LOTES_TEMP_CBDataTable
        Get
            Return Me.tableLOTES_TEMP_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LOTES_TEMP_LN() As LOTES_TEMP_LNDataTable
        Get
            Return Me.tableLOTES_TEMP_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SUB_MOLDES() As SUB_MOLDESDataTable
        Get
            Return Me.tableSUB_MOLDES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Lotes_Tempera_CB() As Lotes_Tempera_CBDataTable
        Get
            Return Me.tableLotes_Tempera_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Lotes_Tempera_LN() As Lotes_Tempera_LNDataTable
        Get
            Return Me.tableLotes_Tempera_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOCFINAL_CB() As DOCFINAL_CBDataTable
        Get
            Return Me.tableDOCFINAL_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DOCFINAL_LN() As DOCFINAL_LNDataTable
        Get
            Return Me.tableDOCFINAL_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DESCONTOS_CLIENTES_WORKS() As DESCONTOS_CLIENTES_WORKSDataTable
        Get
            Return Me.tableDESCONTOS_CLIENTES_WORKS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Modulos() As ModulosDataTable
        Get
            Return Me.tableModulos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PAGAMENTOS_COMISSOES_CB() As PAGAMENTOS_COMISSOES_CBDataTable
        Get
            Return Me.tablePAGAMENTOS_COMISSOES_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PAGAMENTOS_COMISSOES_LN() As PAGAMENTOS_COMISSOES_LNDataTable
        Get
            Return Me.tablePAGAMENTOS_COMISSOES_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ISENCOES_IVA() As ISENCOES_IVADataTable
        Get
            Return Me.tableISENCOES_IVA
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TIPOS_PRODUTOS() As TIPOS_PRODUTOSDataTable
        Get
            Return Me.tableTIPOS_PRODUTOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TIPOS_DESPESAS() As TIPOS_DESPESASDataTable
        Get
            Return Me.tableTIPOS_DESPESAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SERIES_DOC() As SERIES_DOCDataTable
        Get
            Return Me.tableSERIES_DOC
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ESTORCAMENTOS() As ESTORCAMENTOSDataTable
        Get
            Return Me.tableESTORCAMENTOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CONTACTOS() As CONTACTOSDataTable
        Get
            Return Me.tableCONTACTOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BANCOS() As BANCOSDataTable
        Get
            Return Me.tableBANCOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TALAO_DEPOSITO_CB() As TALAO_DEPOSITO_CBDataTable
        Get
            Return Me.tableTALAO_DEPOSITO_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TALAO_DEPOSITO_LN() As TALAO_DEPOSITO_LNDataTable
        Get
            Return Me.tableTALAO_DEPOSITO_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LETRAS_CB() As LETRAS_CBDataTable
        Get
            Return Me.tableLETRAS_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LETRAS_LN() As LETRAS_LNDataTable
        Get
            Return Me.tableLETRAS_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LETRAS_FOR_CB() As LETRAS_FOR_CBDataTable
        Get
            Return Me.tableLETRAS_FOR_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LETRAS_FOR_LN() As LETRAS_FOR_LNDataTable
        Get
            Return Me.tableLETRAS_FOR_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property STOCKLOTES() As STOCKLOTESDataTable
        Get
            Return Me.tableSTOCKLOTES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CENTROSCUSTOS() As CENTROSCUSTOSDataTable
        Get
            Return Me.tableCENTROSCUSTOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CODIGOS_EXTERNOS_CLIENTE_CB() As CODIGOS_EXTERNOS_CLIENTE_CBDataTable
        Get
            Return Me.tableCODIGOS_EXTERNOS_CLIENTE_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CODIGOS_EXTERNOS_CLIENTE_LN() As CODIGOS_EXTERNOS_CLIENTE_LNDataTable
        Get
            Return Me.tableCODIGOS_EXTERNOS_CLIENTE_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RINCAO_VD_DOCUMENTO() As RINCAO_VD_DOCUMENTODataTable
        Get
            Return Me.tableRINCAO_VD_DOCUMENTO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NEW_TRANSFORM_CB() As NEW_TRANSFORM_CBDataTable
        Get
            Return Me.tableNEW_TRANSFORM_CB
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NEW_TRANSFORM_LN() As NEW_TRANSFORM_LNDataTable
        Get
            Return Me.tableNEW_TRANSFORM_LN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As BrirobexDataset = CType(MyBase.Clone,BrirobexDataset)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "BrirobexDataset"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/BrirobexDataset.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCLIENTES = New CLIENTESDataTable()
        MyBase.Tables.Add(Me.tableCLIENTES)
        Me.tableFORNECEDORES = New FORNECEDORESDataTable()
        MyBase.Tables.Add(Me.tableFORNECEDORES)
        Me.tableGRUPOS_CLIENTES = New GRUPOS_CLIENTESDataTable()
        MyBase.Tables.Add(Me.tableGRUPOS_CLIENTES)
        Me.tableTIPO_MOEDA = New TIPO_MOEDADataTable()
        MyBase.Tables.Add(Me.tableTIPO_MOEDA)
        Me.tableTIPO_RAPPEL = New TIPO_RAPPELDataTable()
        MyBase.Tables.Add(Me.tableTIPO_RAPPEL)
        Me.tableTIPOS_CLIENTE = New TIPOS_CLIENTEDataTable()
        MyBase.Tables.Add(Me.tableTIPOS_CLIENTE)
        Me.tableTIPOS_DESCONTOS = New TIPOS_DESCONTOSDataTable()
        MyBase.Tables.Add(Me.tableTIPOS_DESCONTOS)
        Me.tableTIPOS_IVA = New TIPOS_IVADataTable()
        MyBase.Tables.Add(Me.tableTIPOS_IVA)
        Me.tableVIATURAS = New VIATURASDataTable()
        MyBase.Tables.Add(Me.tableVIATURAS)
        Me.tableZONAS = New ZONASDataTable()
        MyBase.Tables.Add(Me.tableZONAS)
        Me.tablePAISES = New PAISESDataTable()
        MyBase.Tables.Add(Me.tablePAISES)
        Me.tableDEPARTAMENTOS = New DEPARTAMENTOSDataTable()
        MyBase.Tables.Add(Me.tableDEPARTAMENTOS)
        Me.tableFUNCIONARIOS = New FUNCIONARIOSDataTable()
        MyBase.Tables.Add(Me.tableFUNCIONARIOS)
        Me.tableCOND_PAGAMENTO = New COND_PAGAMENTODataTable()
        MyBase.Tables.Add(Me.tableCOND_PAGAMENTO)
        Me.tableON_USERS2 = New ON_USERS2DataTable()
        MyBase.Tables.Add(Me.tableON_USERS2)
        Me.tableARMAZENS = New ARMAZENSDataTable()
        MyBase.Tables.Add(Me.tableARMAZENS)
        Me.tableCAVALETES = New CAVALETESDataTable()
        MyBase.Tables.Add(Me.tableCAVALETES)
        Me.tableCORES = New CORESDataTable()
        MyBase.Tables.Add(Me.tableCORES)
        Me.tableUMEDIDA = New UMEDIDADataTable()
        MyBase.Tables.Add(Me.tableUMEDIDA)
        Me.tablePRODUTOS = New PRODUTOSDataTable()
        MyBase.Tables.Add(Me.tablePRODUTOS)
        Me.tableMODO_CALCULO = New MODO_CALCULODataTable()
        MyBase.Tables.Add(Me.tableMODO_CALCULO)
        Me.tableAGDIMENSIONAIS = New AGDIMENSIONAISDataTable()
        MyBase.Tables.Add(Me.tableAGDIMENSIONAIS)
        Me.tableAGFORMAS = New AGFORMASDataTable()
        MyBase.Tables.Add(Me.tableAGFORMAS)
        Me.tableTRANSFORM_CB = New TRANSFORM_CBDataTable()
        MyBase.Tables.Add(Me.tableTRANSFORM_CB)
        Me.tableTRANSFORM_LN = New TRANSFORM_LNDataTable()
        MyBase.Tables.Add(Me.tableTRANSFORM_LN)
        Me.tableTIPOS_TRANSFORM = New TIPOS_TRANSFORMDataTable()
        MyBase.Tables.Add(Me.tableTIPOS_TRANSFORM)
        Me.tableCATEGORIAS = New CATEGORIASDataTable()
        MyBase.Tables.Add(Me.tableCATEGORIAS)
        Me.tableABRVDOCS = New ABRVDOCSDataTable()
        MyBase.Tables.Add(Me.tableABRVDOCS)
        Me.tableLOTES_CB = New LOTES_CBDataTable()
        MyBase.Tables.Add(Me.tableLOTES_CB)
        Me.tableLOTES_LN = New LOTES_LNDataTable()
        MyBase.Tables.Add(Me.tableLOTES_LN)
        Me.tableProduto_a_produzir = New Produto_a_produzirDataTable()
        MyBase.Tables.Add(Me.tableProduto_a_produzir)
        Me.tableProduto_Produzido = New Produto_ProduzidoDataTable()
        MyBase.Tables.Add(Me.tableProduto_Produzido)
        Me.tableA_Produzir_Cliente = New A_Produzir_ClienteDataTable()
        MyBase.Tables.Add(Me.tableA_Produzir_Cliente)
        Me.tableProduzido_Cliente = New Produzido_ClienteDataTable()
        MyBase.Tables.Add(Me.tableProduzido_Cliente)
        Me.tableA_Produzir_Cliente_MAN = New A_Produzir_Cliente_MANDataTable()
        MyBase.Tables.Add(Me.tableA_Produzir_Cliente_MAN)
        Me.tableProduto_a_Produzir_MAN = New Produto_a_Produzir_MANDataTable()
        MyBase.Tables.Add(Me.tableProduto_a_Produzir_MAN)
        Me.tableProduto_Produzido_MAN = New Produto_Produzido_MANDataTable()
        MyBase.Tables.Add(Me.tableProduto_Produzido_MAN)
        Me.tableProduzido_Cliente_MAN = New Produzido_Cliente_MANDataTable()
        MyBase.Tables.Add(Me.tableProduzido_Cliente_MAN)
        Me.tableDELETEPASS = New DELETEPASSDataTable()
        MyBase.Tables.Add(Me.tableDELETEPASS)
        Me.tableCAPACIDADES_PROD = New CAPACIDADES_PRODDataTable()
        MyBase.Tables.Add(Me.tableCAPACIDADES_PROD)
        Me.tableCONFIGURACOES = New CONFIGURACOESDataTable()
        MyBase.Tables.Add(Me.tableCONFIGURACOES)
        Me.tablePRODUTOS_FORNECEDORES = New PRODUTOS_FORNECEDORESDataTable()
        MyBase.Tables.Add(Me.tablePRODUTOS_FORNECEDORES)
        Me.tableRECIBOS_CB = New RECIBOS_CBDataTable()
        MyBase.Tables.Add(Me.tableRECIBOS_CB)
        Me.tableRECIBOS_LN = New RECIBOS_LNDataTable()
        MyBase.Tables.Add(Me.tableRECIBOS_LN)
        Me.tableRECIBOS_FOR_LN = New RECIBOS_FOR_LNDataTable()
        MyBase.Tables.Add(Me.tableRECIBOS_FOR_LN)
        Me.tableRECIBOS_FOR_CB = New RECIBOS_FOR_CBDataTable()
        MyBase.Tables.Add(Me.tableRECIBOS_FOR_CB)
        Me.tableOBRAS = New OBRASDataTable()
        MyBase.Tables.Add(Me.tableOBRAS)
        Me.tablePRODUTOS_CLIENTES = New PRODUTOS_CLIENTESDataTable()
        MyBase.Tables.Add(Me.tablePRODUTOS_CLIENTES)
        Me.tableMOLDES_CB = New MOLDES_CBDataTable()
        MyBase.Tables.Add(Me.tableMOLDES_CB)
        Me.tableMOLDES_LN = New MOLDES_LNDataTable()
        MyBase.Tables.Add(Me.tableMOLDES_LN)
        Me.tableDOCUMENTO_CB = New DOCUMENTO_CBDataTable()
        MyBase.Tables.Add(Me.tableDOCUMENTO_CB)
        Me.tableDOCUMENTO_LN = New DOCUMENTO_LNDataTable()
        MyBase.Tables.Add(Me.tableDOCUMENTO_LN)
        Me.tableDOCUMENTO_WORK_CB = New DOCUMENTO_WORK_CBDataTable()
        MyBase.Tables.Add(Me.tableDOCUMENTO_WORK_CB)
        Me.tableDOCUMENTO_WORK_LN = New DOCUMENTO_WORK_LNDataTable()
        MyBase.Tables.Add(Me.tableDOCUMENTO_WORK_LN)
        Me.tableDOCUMENTO_B = New DOCUMENTO_BDataTable()
        MyBase.Tables.Add(Me.tableDOCUMENTO_B)
        Me.tableTIPOS_DOCUMENTOS = New TIPOS_DOCUMENTOSDataTable()
        MyBase.Tables.Add(Me.tableTIPOS_DOCUMENTOS)
        Me.tablePERFIL_VD_DOCUMENTO = New PERFIL_VD_DOCUMENTODataTable()
        MyBase.Tables.Add(Me.tablePERFIL_VD_DOCUMENTO)
        Me.tableDOCUMENTO_WORK_LN_2 = New DOCUMENTO_WORK_LN_2DataTable()
        MyBase.Tables.Add(Me.tableDOCUMENTO_WORK_LN_2)
        Me.tableDOCUMENTO_WORK_LN_3 = New DOCUMENTO_WORK_LN_3DataTable()
        MyBase.Tables.Add(Me.tableDOCUMENTO_WORK_LN_3)
        Me.tableTABELA_MOLDES_CB = New TABELA_MOLDES_CBDataTable()
        MyBase.Tables.Add(Me.tableTABELA_MOLDES_CB)
        Me.tableTABELA_MOLDES_LN = New TABELA_MOLDES_LNDataTable()
        MyBase.Tables.Add(Me.tableTABELA_MOLDES_LN)
        Me.tableSMSS = New SMSSDataTable()
        MyBase.Tables.Add(Me.tableSMSS)
        Me.tableFABRICANTES_MAQUINAS = New FABRICANTES_MAQUINASDataTable()
        MyBase.Tables.Add(Me.tableFABRICANTES_MAQUINAS)
        Me.tableMAQUINAS = New MAQUINASDataTable()
        MyBase.Tables.Add(Me.tableMAQUINAS)
        Me.tableLINHA_MAQUINAS = New LINHA_MAQUINASDataTable()
        MyBase.Tables.Add(Me.tableLINHA_MAQUINAS)
        Me.tableView_Maquinas = New View_MaquinasDataTable()
        MyBase.Tables.Add(Me.tableView_Maquinas)
        Me.tableOptimizacoes = New OptimizacoesDataTable()
        MyBase.Tables.Add(Me.tableOptimizacoes)
        Me.tableWaste = New WasteDataTable()
        MyBase.Tables.Add(Me.tableWaste)
        Me.tableSheetInfo = New SheetInfoDataTable()
        MyBase.Tables.Add(Me.tableSheetInfo)
        Me.tableCut = New CutDataTable()
        MyBase.Tables.Add(Me.tableCut)
        Me.tablePiece = New PieceDataTable()
        MyBase.Tables.Add(Me.tablePiece)
        Me.tableAGRAVAMENTOS_LINHA = New AGRAVAMENTOS_LINHADataTable()
        MyBase.Tables.Add(Me.tableAGRAVAMENTOS_LINHA)
        Me.tableGRUPOS_TRABALHOS = New GRUPOS_TRABALHOSDataTable()
        MyBase.Tables.Add(Me.tableGRUPOS_TRABALHOS)
        Me.tableEMPRESA = New EMPRESADataTable()
        MyBase.Tables.Add(Me.tableEMPRESA)
        Me.tableEMPRESA1 = New EMPRESA1DataTable()
        MyBase.Tables.Add(Me.tableEMPRESA1)
        Me.tableCONTAS_SNC = New CONTAS_SNCDataTable()
        MyBase.Tables.Add(Me.tableCONTAS_SNC)
        Me.tableTBPRECOS_CB = New TBPRECOS_CBDataTable()
        MyBase.Tables.Add(Me.tableTBPRECOS_CB)
        Me.tableTBPRECOS_LN = New TBPRECOS_LNDataTable()
        MyBase.Tables.Add(Me.tableTBPRECOS_LN)
        Me.tablePAGAMENTO_AUTO_FORN_CB = New PAGAMENTO_AUTO_FORN_CBDataTable()
        MyBase.Tables.Add(Me.tablePAGAMENTO_AUTO_FORN_CB)
        Me.tablePAGAMENTO_AUTO_FORN_LN = New PAGAMENTO_AUTO_FORN_LNDataTable()
        MyBase.Tables.Add(Me.tablePAGAMENTO_AUTO_FORN_LN)
        Me.tablePAGAMENTO_AUTO_CLI_CB = New PAGAMENTO_AUTO_CLI_CBDataTable()
        MyBase.Tables.Add(Me.tablePAGAMENTO_AUTO_CLI_CB)
        Me.tablePAGAMENTO_AUTO_CLI_LN = New PAGAMENTO_AUTO_CLI_LNDataTable()
        MyBase.Tables.Add(Me.tablePAGAMENTO_AUTO_CLI_LN)
        Me.tableLOTES_TEMP_CB = New LOTES_TEMP_CBDataTable()
        MyBase.Tables.Add(Me.tableLOTES_TEMP_CB)
        Me.tableLOTES_TEMP_LN = New LOTES_TEMP_LNDataTable()
        MyBase.Tables.Add(Me.tableLOTES_TEMP_LN)
        Me.tableSUB_MOLDES = New SUB_MOLDESDataTable()
        MyBase.Tables.Add(Me.tableSUB_MOLDES)
        Me.tableLotes_Tempera_CB = New Lotes_Tempera_CBDataTable()
        MyBase.Tables.Add(Me.tableLotes_Tempera_CB)
        Me.tableLotes_Tempera_LN = New Lotes_Tempera_LNDataTable()
        MyBase.Tables.Add(Me.tableLotes_Tempera_LN)
        Me.tableDOCFINAL_CB = New DOCFINAL_CBDataTable()
        MyBase.Tables.Add(Me.tableDOCFINAL_CB)
        Me.tableDOCFINAL_LN = New DOCFINAL_LNDataTable()
        MyBase.Tables.Add(Me.tableDOCFINAL_LN)
        Me.tableDESCONTOS_CLIENTES_WORKS = New DESCONTOS_CLIENTES_WORKSDataTable()
        MyBase.Tables.Add(Me.tableDESCONTOS_CLIENTES_WORKS)
        Me.tableModulos = New ModulosDataTable()
        MyBase.Tables.Add(Me.tableModulos)
        Me.tablePAGAMENTOS_COMISSOES_CB = New PAGAMENTOS_COMISSOES_CBDataTable()
        MyBase.Tables.Add(Me.tablePAGAMENTOS_COMISSOES_CB)
        Me.tablePAGAMENTOS_COMISSOES_LN = New PAGAMENTOS_COMISSOES_LNDataTable()
        MyBase.Tables.Add(Me.tablePAGAMENTOS_COMISSOES_LN)
        Me.tableISENCOES_IVA = New ISENCOES_IVADataTable()
        MyBase.Tables.Add(Me.tableISENCOES_IVA)
        Me.tableTIPOS_PRODUTOS = New TIPOS_PRODUTOSDataTable()
        MyBase.Tables.Add(Me.tableTIPOS_PRODUTOS)
        Me.tableTIPOS_DESPESAS = New TIPOS_DESPESASDataTable()
        MyBase.Tables.Add(Me.tableTIPOS_DESPESAS)
        Me.tableSERIES_DOC = New SERIES_DOCDataTable()
        MyBase.Tables.Add(Me.tableSERIES_DOC)
        Me.tableESTORCAMENTOS = New ESTORCAMENTOSDataTable()
        MyBase.Tables.Add(Me.tableESTORCAMENTOS)
        Me.tableCONTACTOS = New CONTACTOSDataTable()
        MyBase.Tables.Add(Me.tableCONTACTOS)
        Me.tableBANCOS = New BANCOSDataTable()
        MyBase.Tables.Add(Me.tableBANCOS)
        Me.tableTALAO_DEPOSITO_CB = New TALAO_DEPOSITO_CBDataTable()
        MyBase.Tables.Add(Me.tableTALAO_DEPOSITO_CB)
        Me.tableTALAO_DEPOSITO_LN = New TALAO_DEPOSITO_LNDataTable()
        MyBase.Tables.Add(Me.tableTALAO_DEPOSITO_LN)
        Me.tableLETRAS_CB = New LETRAS_CBDataTable()
        MyBase.Tables.Add(Me.tableLETRAS_CB)
        Me.tableLETRAS_LN = New LETRAS_LNDataTable()
        MyBase.Tables.Add(Me.tableLETRAS_LN)
        Me.tableLETRAS_FOR_CB = New LETRAS_FOR_CBDataTable()
        MyBase.Tables.Add(Me.tableLETRAS_FOR_CB)
        Me.tableLETRAS_FOR_LN = New LETRAS_FOR_LNDataTable()
        MyBase.Tables.Add(Me.tableLETRAS_FOR_LN)
        Me.tableSTOCKLOTES = New STOCKLOTESDataTable()
        MyBase.Tables.Add(Me.tableSTOCKLOTES)
        Me.tableCENTROSCUSTOS = New CENTROSCUSTOSDataTable()
        MyBase.Tables.Add(Me.tableCENTROSCUSTOS)
        Me.tableCODIGOS_EXTERNOS_CLIENTE_CB = New CODIGOS_EXTERNOS_CLIENTE_CBDataTable()
        MyBase.Tables.Add(Me.tableCODIGOS_EXTERNOS_CLIENTE_CB)
        Me.tableCODIGOS_EXTERNOS_CLIENTE_LN = New CODIGOS_EXTERNOS_CLIENTE_LNDataTable()
        MyBase.Tables.Add(Me.tableCODIGOS_EXTERNOS_CLIENTE_LN)
        Me.tableRINCAO_VD_DOCUMENTO = New RINCAO_VD_DOCUMENTODataTable()
        MyBase.Tables.Add(Me.tableRINCAO_VD_DOCUMENTO)
        Me.tableNEW_TRANSFORM_CB = New NEW_TRANSFORM_CBDataTable()
        MyBase.Tables.Add(Me.tableNEW_TRANSFORM_CB)
        Me.tableNEW_TRANSFORM_LN = New NEW_TRANSFORM_LNDataTable()
        MyBase.Tables.Add(Me.tableNEW_TRANSFORM_LN)
        Me.relationFK__TIPO_MOEDA__Pais__014935CB = New Global.System.Data.DataRelation("FK__TIPO_MOEDA__Pais__014935CB", New Global.System.Data.DataColumn() {Me.tablePAISES.NomeColumn}, New Global.System.Data.DataColumn() {Me.tableTIPO_MOEDA.PaisColumn}, false)
        Me.Relations.Add(Me.relationFK__TIPO_MOEDA__Pais__014935CB)
        Me.relationFK__CAVALETES__Armaz__6E8B6712 = New Global.System.Data.DataRelation("FK__CAVALETES__Armaz__6E8B6712", New Global.System.Data.DataColumn() {Me.tableARMAZENS.DescricaoColumn}, New Global.System.Data.DataColumn() {Me.tableCAVALETES.ArmazemColumn}, false)
        Me.Relations.Add(Me.relationFK__CAVALETES__Armaz__6E8B6712)
        Me.relationFK__FUNCIONAR__Depar__38996AB5 = New Global.System.Data.DataRelation("FK__FUNCIONAR__Depar__38996AB5", New Global.System.Data.DataColumn() {Me.tableDEPARTAMENTOS.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableFUNCIONARIOS.DepartamentoColumn}, false)
        Me.Relations.Add(Me.relationFK__FUNCIONAR__Depar__38996AB5)
        Me.relationFK__AGDIMENSI__Categ__21D600EE = New Global.System.Data.DataRelation("FK__AGDIMENSI__Categ__21D600EE", New Global.System.Data.DataColumn() {Me.tableCATEGORIAS.DescricaoColumn}, New Global.System.Data.DataColumn() {Me.tableAGDIMENSIONAIS.Categ_ProdColumn}, false)
        Me.Relations.Add(Me.relationFK__AGDIMENSI__Categ__21D600EE)
        Me.relationFK__TIPOS_TRA__Categ__46136164 = New Global.System.Data.DataRelation("FK__TIPOS_TRA__Categ__46136164", New Global.System.Data.DataColumn() {Me.tableCATEGORIAS.DescricaoColumn}, New Global.System.Data.DataColumn() {Me.tableTIPOS_TRANSFORM.CategoriaColumn}, false)
        Me.Relations.Add(Me.relationFK__TIPOS_TRA__Categ__46136164)
        Me.relationFK_TRANSFORM_CB_TIPOS_TRANSFORM = New Global.System.Data.DataRelation("FK_TRANSFORM_CB_TIPOS_TRANSFORM", New Global.System.Data.DataColumn() {Me.tableTIPOS_TRANSFORM.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableTRANSFORM_CB.TipoTRColumn}, false)
        Me.Relations.Add(Me.relationFK_TRANSFORM_CB_TIPOS_TRANSFORM)
        Me.relationFK__TRANSFORM__MdCal__5EDF0F2E = New Global.System.Data.DataRelation("FK__TRANSFORM__MdCal__5EDF0F2E", New Global.System.Data.DataColumn() {Me.tableMODO_CALCULO.Cod_ModoColumn}, New Global.System.Data.DataColumn() {Me.tableTRANSFORM_CB.MdCalculoColumn}, false)
        Me.Relations.Add(Me.relationFK__TRANSFORM__MdCal__5EDF0F2E)
        Me.relationFK_TRANSFORM_LN_TRANSFORM_CB = New Global.System.Data.DataRelation("FK_TRANSFORM_LN_TRANSFORM_CB", New Global.System.Data.DataColumn() {Me.tableTRANSFORM_CB.CodigoCBColumn}, New Global.System.Data.DataColumn() {Me.tableTRANSFORM_LN.CodigoCBColumn}, false)
        Me.Relations.Add(Me.relationFK_TRANSFORM_LN_TRANSFORM_CB)
        Me.relationFK__LOTES_LN__Cod_Lo__03BB8E22 = New Global.System.Data.DataRelation("FK__LOTES_LN__Cod_Lo__03BB8E22", New Global.System.Data.DataColumn() {Me.tableLOTES_CB.Cod_LoteColumn}, New Global.System.Data.DataColumn() {Me.tableLOTES_LN.Cod_LoteColumn}, false)
        Me.Relations.Add(Me.relationFK__LOTES_LN__Cod_Lo__03BB8E22)
        Me.relationFK__RECIBOS_L__Codig__68336F3E = New Global.System.Data.DataRelation("FK__RECIBOS_L__Codig__68336F3E", New Global.System.Data.DataColumn() {Me.tableRECIBOS_CB.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableRECIBOS_LN.CodigoColumn}, false)
        Me.Relations.Add(Me.relationFK__RECIBOS_L__Codig__68336F3E)
        Me.relationFK__RECIBOS_L__Codig__68 = New Global.System.Data.DataRelation("FK__RECIBOS_L__Codig__68", New Global.System.Data.DataColumn() {Me.tableRECIBOS_FOR_CB.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableRECIBOS_FOR_LN.CodigoColumn}, false)
        Me.Relations.Add(Me.relationFK__RECIBOS_L__Codig__68)
        Me.relationFK__CLIENTES__Moeda__2F10007B = New Global.System.Data.DataRelation("FK__CLIENTES__Moeda__2F10007B", New Global.System.Data.DataColumn() {Me.tableTIPO_MOEDA.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableCLIENTES.MoedaColumn}, false)
        Me.Relations.Add(Me.relationFK__CLIENTES__Moeda__2F10007B)
        Me.relationFK__CLIENTES__Pagame__31EC6D26 = New Global.System.Data.DataRelation("FK__CLIENTES__Pagame__31EC6D26", New Global.System.Data.DataColumn() {Me.tableCOND_PAGAMENTO.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableCLIENTES.PagamentoColumn}, false)
        Me.Relations.Add(Me.relationFK__CLIENTES__Pagame__31EC6D26)
        Me.relationFK__CLIENTES__Pais__2E1BDC42 = New Global.System.Data.DataRelation("FK__CLIENTES__Pais__2E1BDC42", New Global.System.Data.DataColumn() {Me.tablePAISES.NomeColumn}, New Global.System.Data.DataColumn() {Me.tableCLIENTES.PaisColumn}, false)
        Me.Relations.Add(Me.relationFK__CLIENTES__Pais__2E1BDC42)
        Me.relationFK__CLIENTES__Tipo_I__35BCFE0A = New Global.System.Data.DataRelation("FK__CLIENTES__Tipo_I__35BCFE0A", New Global.System.Data.DataColumn() {Me.tableTIPOS_IVA.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableCLIENTES.Tipo_IVAColumn}, false)
        Me.Relations.Add(Me.relationFK__CLIENTES__Tipo_I__35BCFE0A)
        Me.relationFK__CLIENTES__Tipo_R__33D4B598 = New Global.System.Data.DataRelation("FK__CLIENTES__Tipo_R__33D4B598", New Global.System.Data.DataColumn() {Me.tableTIPO_RAPPEL.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableCLIENTES.Tipo_RappelColumn}, false)
        Me.Relations.Add(Me.relationFK__CLIENTES__Tipo_R__33D4B598)
        Me.relationFK__MOLDES_LN__Codig__0DC4E6A0 = New Global.System.Data.DataRelation("FK__MOLDES_LN__Codig__0DC4E6A0", New Global.System.Data.DataColumn() {Me.tableMOLDES_CB.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableMOLDES_LN.CodigoCBColumn}, false)
        Me.Relations.Add(Me.relationFK__MOLDES_LN__Codig__0DC4E6A0)
        Me.relationFK__DOCUMENTO_LN_DOCUMENTO_CB = New Global.System.Data.DataRelation("FK__DOCUMENTO_LN_DOCUMENTO_CB", New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_CB.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_LN.CodigoColumn}, false)
        Me.Relations.Add(Me.relationFK__DOCUMENTO_LN_DOCUMENTO_CB)
        Me.relationFK_DOCUMENTO_LN_DOCUMENTO_WORK_CB = New Global.System.Data.DataRelation("FK_DOCUMENTO_LN_DOCUMENTO_WORK_CB", New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_CB.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_LN.CodWorkColumn}, false)
        Me.Relations.Add(Me.relationFK_DOCUMENTO_LN_DOCUMENTO_WORK_CB)
        Me.relationFK__DOCUMENTO_W__Codwo__7C6F7215 = New Global.System.Data.DataRelation("FK__DOCUMENTO_W__Codwo__7C6F7215", New Global.System.Data.DataColumn() {Me.tableTRANSFORM_CB.CodigoCBColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_LN.CodworkColumn}, false)
        Me.Relations.Add(Me.relationFK__DOCUMENTO_W__Codwo__7C6F7215)
        Me.relationFK_ORDEM_WOR_Codig_FT = New Global.System.Data.DataRelation("FK_ORDEM_WOR_Codig_FT", New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_CB.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_LN.CodigoCBColumn}, false)
        Me.Relations.Add(Me.relationFK_ORDEM_WOR_Codig_FT)
        Me.relationFK__DOCUMENTO_B_Codigo = New Global.System.Data.DataRelation("FK__DOCUMENTO_B_Codigo", New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_CB.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_B.CodigoColumn}, false)
        Me.Relations.Add(Me.relationFK__DOCUMENTO_B_Codigo)
        Me.relationFK_DOCUMENTO_CB_TIPOS_DOCUMENTOS = New Global.System.Data.DataRelation("FK_DOCUMENTO_CB_TIPOS_DOCUMENTOS", New Global.System.Data.DataColumn() {Me.tableTIPOS_DOCUMENTOS.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_CB.Tipo_DocColumn}, false)
        Me.Relations.Add(Me.relationFK_DOCUMENTO_CB_TIPOS_DOCUMENTOS)
        Me.relationFK__PERFIL_VD__Codigo = New Global.System.Data.DataRelation("FK__PERFIL_VD__Codigo", New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_LN.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tablePERFIL_VD_DOCUMENTO.CodigoColumn}, false)
        Me.Relations.Add(Me.relationFK__PERFIL_VD__Codigo)
        Me.relationFK__DOCUMENTO_W__Cod = New Global.System.Data.DataRelation("FK__DOCUMENTO_W__Cod", New Global.System.Data.DataColumn() {Me.tableTRANSFORM_CB.CodigoCBColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_LN_2.CodworkColumn}, false)
        Me.Relations.Add(Me.relationFK__DOCUMENTO_W__Cod)
        Me.relationFK_ORDEM_WOR_Codig_FT2 = New Global.System.Data.DataRelation("FK_ORDEM_WOR_Codig_FT2", New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_CB.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_LN_2.CodigoCBColumn}, false)
        Me.Relations.Add(Me.relationFK_ORDEM_WOR_Codig_FT2)
        Me.relationFK__DOCUMENTO_W__Cod3 = New Global.System.Data.DataRelation("FK__DOCUMENTO_W__Cod3", New Global.System.Data.DataColumn() {Me.tableTRANSFORM_CB.CodigoCBColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_LN_3.CodworkColumn}, false)
        Me.Relations.Add(Me.relationFK__DOCUMENTO_W__Cod3)
        Me.relationFK_ORDEM_WOR_Codig_FT3 = New Global.System.Data.DataRelation("FK_ORDEM_WOR_Codig_FT3", New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_CB.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_LN_3.CodigoCBColumn}, false)
        Me.Relations.Add(Me.relationFK_ORDEM_WOR_Codig_FT3)
        Me.relationFK__CLIENTES__Zona_C__300424B4 = New Global.System.Data.DataRelation("FK__CLIENTES__Zona_C__300424B4", New Global.System.Data.DataColumn() {Me.tableZONAS.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableCLIENTES.Zona_ClienteColumn}, false)
        Me.Relations.Add(Me.relationFK__CLIENTES__Zona_C__300424B4)
        Me.relationFK__MAQUINAS__Codigo__2D487EF1 = New Global.System.Data.DataRelation("FK__MAQUINAS__Codigo__2D487EF1", New Global.System.Data.DataColumn() {Me.tableFABRICANTES_MAQUINAS.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableMAQUINAS.Codigo_FabricanteColumn}, false)
        Me.Relations.Add(Me.relationFK__MAQUINAS__Codigo__2D487EF1)
        Me.relationFK__LINHA_MAQ__Fabri__3024EB9C = New Global.System.Data.DataRelation("FK__LINHA_MAQ__Fabri__3024EB9C", New Global.System.Data.DataColumn() {Me.tableFABRICANTES_MAQUINAS.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableLINHA_MAQUINAS.FabricanteColumn}, false)
        Me.Relations.Add(Me.relationFK__LINHA_MAQ__Fabri__3024EB9C)
        Me.relationFK__LINHA_MAQ__Maqui__31190FD5 = New Global.System.Data.DataRelation("FK__LINHA_MAQ__Maqui__31190FD5", New Global.System.Data.DataColumn() {Me.tableMAQUINAS.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableLINHA_MAQUINAS.MaquinaColumn}, false)
        Me.Relations.Add(Me.relationFK__LINHA_MAQ__Maqui__31190FD5)
        Me.relationFK_Waste_SheetInfo = New Global.System.Data.DataRelation("FK_Waste_SheetInfo", New Global.System.Data.DataColumn() {Me.tableSheetInfo.ID_Sheet_InfoColumn}, New Global.System.Data.DataColumn() {Me.tableWaste.Id_Sheet_InfoColumn}, false)
        Me.Relations.Add(Me.relationFK_Waste_SheetInfo)
        Me.relationFK_SheetInfo_Optimizacoes = New Global.System.Data.DataRelation("FK_SheetInfo_Optimizacoes", New Global.System.Data.DataColumn() {Me.tableOptimizacoes.ID_LoteColumn}, New Global.System.Data.DataColumn() {Me.tableSheetInfo.ID_LoteColumn}, false)
        Me.Relations.Add(Me.relationFK_SheetInfo_Optimizacoes)
        Me.relationFK_Cut_SheetInfo = New Global.System.Data.DataRelation("FK_Cut_SheetInfo", New Global.System.Data.DataColumn() {Me.tableSheetInfo.ID_Sheet_InfoColumn}, New Global.System.Data.DataColumn() {Me.tableCut.Id_Sheet_InfoColumn}, false)
        Me.Relations.Add(Me.relationFK_Cut_SheetInfo)
        Me.relationFK__AGRAVAMEN__Codig__2295E654 = New Global.System.Data.DataRelation("FK__AGRAVAMEN__Codig__2295E654", New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_LN.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableAGRAVAMENTOS_LINHA.CodigoColumn}, false)
        Me.Relations.Add(Me.relationFK__AGRAVAMEN__Codig__2295E654)
        Me.relationFK_TBPRECOS_LN_TBPRECOS_CB = New Global.System.Data.DataRelation("FK_TBPRECOS_LN_TBPRECOS_CB", New Global.System.Data.DataColumn() {Me.tableTBPRECOS_CB.IDColumn}, New Global.System.Data.DataColumn() {Me.tableTBPRECOS_LN.Id_CBColumn}, false)
        Me.Relations.Add(Me.relationFK_TBPRECOS_LN_TBPRECOS_CB)
        Me.relationFK__PRODUTOS__Armaze__74444068 = New Global.System.Data.DataRelation("FK__PRODUTOS__Armaze__74444068", New Global.System.Data.DataColumn() {Me.tableARMAZENS.DescricaoColumn}, New Global.System.Data.DataColumn() {Me.tablePRODUTOS.ArmazemColumn}, false)
        Me.Relations.Add(Me.relationFK__PRODUTOS__Armaze__74444068)
        Me.relationFK__PRODUTOS__Catego__7167D3BD = New Global.System.Data.DataRelation("FK__PRODUTOS__Catego__7167D3BD", New Global.System.Data.DataColumn() {Me.tableCATEGORIAS.DescricaoColumn}, New Global.System.Data.DataColumn() {Me.tablePRODUTOS.CategoriaColumn}, false)
        Me.Relations.Add(Me.relationFK__PRODUTOS__Catego__7167D3BD)
        Me.relationFK__PRODUTOS__Cavale__753864A1 = New Global.System.Data.DataRelation("FK__PRODUTOS__Cavale__753864A1", New Global.System.Data.DataColumn() {Me.tableCAVALETES.DescricaoColumn}, New Global.System.Data.DataColumn() {Me.tablePRODUTOS.CavaleteColumn}, false)
        Me.Relations.Add(Me.relationFK__PRODUTOS__Cavale__753864A1)
        Me.relationFK__PRODUTOS__Cor__73501C2F = New Global.System.Data.DataRelation("FK__PRODUTOS__Cor__73501C2F", New Global.System.Data.DataColumn() {Me.tableCORES.Desc_CorColumn}, New Global.System.Data.DataColumn() {Me.tablePRODUTOS.CorColumn}, false)
        Me.Relations.Add(Me.relationFK__PRODUTOS__Cor__73501C2F)
        Me.relationFK__PRODUTOS__IVA__7814D14C = New Global.System.Data.DataRelation("FK__PRODUTOS__IVA__7814D14C", New Global.System.Data.DataColumn() {Me.tableTIPOS_IVA.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tablePRODUTOS.IVAColumn}, false)
        Me.Relations.Add(Me.relationFK__PRODUTOS__IVA__7814D14C)
        Me.relationFK__PRODUTOS__UM_Com__762C88DA = New Global.System.Data.DataRelation("FK__PRODUTOS__UM_Com__762C88DA", New Global.System.Data.DataColumn() {Me.tableUMEDIDA.Cod_UMColumn}, New Global.System.Data.DataColumn() {Me.tablePRODUTOS.UM_CompraColumn}, false)
        Me.Relations.Add(Me.relationFK__PRODUTOS__UM_Com__762C88DA)
        Me.relationFK__PRODUTOS__UM_Ven__7720AD13 = New Global.System.Data.DataRelation("FK__PRODUTOS__UM_Ven__7720AD13", New Global.System.Data.DataColumn() {Me.tableUMEDIDA.Cod_UMColumn}, New Global.System.Data.DataColumn() {Me.tablePRODUTOS.UM_VendaColumn}, false)
        Me.Relations.Add(Me.relationFK__PRODUTOS__UM_Ven__7720AD13)
        Me.relationFK__PRODUTOS__ModoCalculo__7720AD13 = New Global.System.Data.DataRelation("FK__PRODUTOS__ModoCalculo__7720AD13", New Global.System.Data.DataColumn() {Me.tableMODO_CALCULO.Cod_ModoColumn}, New Global.System.Data.DataColumn() {Me.tablePRODUTOS.ModoCalculoColumn}, false)
        Me.Relations.Add(Me.relationFK__PRODUTOS__ModoCalculo__7720AD13)
        Me.relationPRODUTOS_CLIENTES_PRODUTOS = New Global.System.Data.DataRelation("PRODUTOS_CLIENTES_PRODUTOS", New Global.System.Data.DataColumn() {Me.tablePRODUTOS.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tablePRODUTOS_CLIENTES.CodProdutoColumn}, false)
        Me.Relations.Add(Me.relationPRODUTOS_CLIENTES_PRODUTOS)
        Me.relationFK__PAGAMENTO__Codig__1FB8AE52 = New Global.System.Data.DataRelation("FK__PAGAMENTO__Codig__1FB8AE52", New Global.System.Data.DataColumn() {Me.tablePAGAMENTO_AUTO_FORN_CB.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tablePAGAMENTO_AUTO_FORN_LN.CodigoColumn}, false)
        Me.Relations.Add(Me.relationFK__PAGAMENTO__Codig__1FB8AE52)
        Me.relationFK__FORNECEDOR__Pais__3D5E1FD2 = New Global.System.Data.DataRelation("FK__FORNECEDOR__Pais__3D5E1FD2", New Global.System.Data.DataColumn() {Me.tablePAISES.NomeColumn}, New Global.System.Data.DataColumn() {Me.tableFORNECEDORES.PaisColumn}, false)
        Me.Relations.Add(Me.relationFK__FORNECEDOR__Pais__3D5E1FD2)
        Me.relationFK__FORNECEDO__Regim__403A8C7D = New Global.System.Data.DataRelation("FK__FORNECEDO__Regim__403A8C7D", New Global.System.Data.DataColumn() {Me.tableTIPOS_IVA.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableFORNECEDORES.Regime_IVAColumn}, false)
        Me.Relations.Add(Me.relationFK__FORNECEDO__Regim__403A8C7D)
        Me.relationFK__FORNECEDO__Pagam__3F466844 = New Global.System.Data.DataRelation("FK__FORNECEDO__Pagam__3F466844", New Global.System.Data.DataColumn() {Me.tableCOND_PAGAMENTO.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableFORNECEDORES.PagamentoColumn}, false)
        Me.Relations.Add(Me.relationFK__FORNECEDO__Pagam__3F466844)
        Me.relationFK__FORNECEDO__Moeda__3E52440B = New Global.System.Data.DataRelation("FK__FORNECEDO__Moeda__3E52440B", New Global.System.Data.DataColumn() {Me.tableTIPO_MOEDA.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableFORNECEDORES.MoedaColumn}, false)
        Me.Relations.Add(Me.relationFK__FORNECEDO__Moeda__3E52440B)
        Me.relationFK__PAGAMENTO__Codig__7A72E661 = New Global.System.Data.DataRelation("FK__PAGAMENTO__Codig__7A72E661", New Global.System.Data.DataColumn() {Me.tablePAGAMENTO_AUTO_CLI_CB.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tablePAGAMENTO_AUTO_CLI_LN.CodigoColumn}, false)
        Me.Relations.Add(Me.relationFK__PAGAMENTO__Codig__7A72E661)
        Me.relationFK__LOTES_TEMP_LN__Cod_Lo__03BB8E22 = New Global.System.Data.DataRelation("FK__LOTES_TEMP_LN__Cod_Lo__03BB8E22", New Global.System.Data.DataColumn() {Me.tableLOTES_TEMP_CB.Cod_LoteColumn}, New Global.System.Data.DataColumn() {Me.tableLOTES_TEMP_LN.Cod_LoteColumn}, false)
        Me.Relations.Add(Me.relationFK__LOTES_TEMP_LN__Cod_Lo__03BB8E22)
        Me.relationFK__TABELA_MO__Codig__7BFB3C20 = New Global.System.Data.DataRelation("FK__TABELA_MO__Codig__7BFB3C20", New Global.System.Data.DataColumn() {Me.tableTABELA_MOLDES_CB.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableTABELA_MOLDES_LN.CodigoColumn}, false)
        Me.Relations.Add(Me.relationFK__TABELA_MO__Codig__7BFB3C20)
        Me.relationFK__PRODUTOS___CodPr__190BB0C3 = New Global.System.Data.DataRelation("FK__PRODUTOS___CodPr__190BB0C3", New Global.System.Data.DataColumn() {Me.tablePRODUTOS.Cod_AutoColumn}, New Global.System.Data.DataColumn() {Me.tablePRODUTOS_FORNECEDORES.CodPrdAutoColumn}, false)
        Me.Relations.Add(Me.relationFK__PRODUTOS___CodPr__190BB0C3)
        Me.relationFK_Lotes_Tempera_LN_Lotes_Tempera_CB = New Global.System.Data.DataRelation("FK_Lotes_Tempera_LN_Lotes_Tempera_CB", New Global.System.Data.DataColumn() {Me.tableLotes_Tempera_CB.Cod_LoteColumn}, New Global.System.Data.DataColumn() {Me.tableLotes_Tempera_LN.ID_LoteColumn}, false)
        Me.Relations.Add(Me.relationFK_Lotes_Tempera_LN_Lotes_Tempera_CB)
        Me.relationFK__DOCFINAL_LN_DOCUMENTO_CB = New Global.System.Data.DataRelation("FK__DOCFINAL_LN_DOCUMENTO_CB", New Global.System.Data.DataColumn() {Me.tableDOCFINAL_CB.Codigo_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableDOCFINAL_LN.CodigoColumn}, false)
        Me.Relations.Add(Me.relationFK__DOCFINAL_LN_DOCUMENTO_CB)
        Me.relationFK_PAGAMENTOS_COMISSOES_LN_PAGAMENTOS_COMISSOES_CB = New Global.System.Data.DataRelation("FK_PAGAMENTOS_COMISSOES_LN_PAGAMENTOS_COMISSOES_CB", New Global.System.Data.DataColumn() {Me.tablePAGAMENTOS_COMISSOES_CB.IdColumn}, New Global.System.Data.DataColumn() {Me.tablePAGAMENTOS_COMISSOES_LN.CodigoColumn}, false)
        Me.Relations.Add(Me.relationFK_PAGAMENTOS_COMISSOES_LN_PAGAMENTOS_COMISSOES_CB)
        Me.relationFK_Piece_Optimizacoes = New Global.System.Data.DataRelation("FK_Piece_Optimizacoes", New Global.System.Data.DataColumn() {Me.tableSheetInfo.ID_Sheet_InfoColumn}, New Global.System.Data.DataColumn() {Me.tablePiece.Id_SheetInfoColumn}, false)
        Me.Relations.Add(Me.relationFK_Piece_Optimizacoes)
        Me.relationTALAO_DEPOSITO_CB_TALAO_DEPOSITO_LN = New Global.System.Data.DataRelation("TALAO_DEPOSITO_CB_TALAO_DEPOSITO_LN", New Global.System.Data.DataColumn() {Me.tableTALAO_DEPOSITO_CB.IDColumn}, New Global.System.Data.DataColumn() {Me.tableTALAO_DEPOSITO_LN.ID_CBColumn}, false)
        Me.Relations.Add(Me.relationTALAO_DEPOSITO_CB_TALAO_DEPOSITO_LN)
        Me.relationLETRAS_CB_LETRAS_LN = New Global.System.Data.DataRelation("LETRAS_CB_LETRAS_LN", New Global.System.Data.DataColumn() {Me.tableLETRAS_CB.IDColumn}, New Global.System.Data.DataColumn() {Me.tableLETRAS_LN.ID_CBColumn}, false)
        Me.Relations.Add(Me.relationLETRAS_CB_LETRAS_LN)
        Me.relationLETRAS_FOR_CB_LETRAS_FOR_LN = New Global.System.Data.DataRelation("LETRAS_FOR_CB_LETRAS_FOR_LN", New Global.System.Data.DataColumn() {Me.tableLETRAS_FOR_CB.IDColumn}, New Global.System.Data.DataColumn() {Me.tableLETRAS_FOR_LN.ID_CBColumn}, false)
        Me.Relations.Add(Me.relationLETRAS_FOR_CB_LETRAS_FOR_LN)
        Me.relationPRODUTOS_STOCKLOTES = New Global.System.Data.DataRelation("PRODUTOS_STOCKLOTES", New Global.System.Data.DataColumn() {Me.tablePRODUTOS.Cod_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableSTOCKLOTES.CodProdAutoColumn}, false)
        Me.Relations.Add(Me.relationPRODUTOS_STOCKLOTES)
        Me.relationCODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN = New Global.System.Data.DataRelation("CODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN", New Global.System.Data.DataColumn() {Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.Cod_AutoColumn}, New Global.System.Data.DataColumn() {Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.Codigo_CBColumn}, false)
        Me.Relations.Add(Me.relationCODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN)
        Me.relationNEW_TRANSFORM_CB_NEW_TRANSFORM_LN = New Global.System.Data.DataRelation("NEW_TRANSFORM_CB_NEW_TRANSFORM_LN", New Global.System.Data.DataColumn() {Me.tableNEW_TRANSFORM_CB.IDColumn}, New Global.System.Data.DataColumn() {Me.tableNEW_TRANSFORM_LN.CodigoCBColumn}, false)
        Me.Relations.Add(Me.relationNEW_TRANSFORM_CB_NEW_TRANSFORM_LN)
        Me.relationTBPRECOS_CB_NEW_TRANSFORM_CB = New Global.System.Data.DataRelation("TBPRECOS_CB_NEW_TRANSFORM_CB", New Global.System.Data.DataColumn() {Me.tableTBPRECOS_CB.IDColumn}, New Global.System.Data.DataColumn() {Me.tableNEW_TRANSFORM_CB.ID_TB_PrecosColumn}, false)
        Me.Relations.Add(Me.relationTBPRECOS_CB_NEW_TRANSFORM_CB)
        Me.relationFK__DOCUMENTO_W__Codwo__7C6F72151 = New Global.System.Data.DataRelation("FK__DOCUMENTO_W__Codwo__7C6F72151", New Global.System.Data.DataColumn() {Me.tableNEW_TRANSFORM_CB.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_LN.CodworkColumn}, false)
        Me.Relations.Add(Me.relationFK__DOCUMENTO_W__Codwo__7C6F72151)
        Me.relationFK__DOCUMENTO_W__Cod1 = New Global.System.Data.DataRelation("FK__DOCUMENTO_W__Cod1", New Global.System.Data.DataColumn() {Me.tableNEW_TRANSFORM_CB.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_LN_2.CodworkColumn}, false)
        Me.Relations.Add(Me.relationFK__DOCUMENTO_W__Cod1)
        Me.relationFK__DOCUMENTO_W__Cod31 = New Global.System.Data.DataRelation("FK__DOCUMENTO_W__Cod31", New Global.System.Data.DataColumn() {Me.tableNEW_TRANSFORM_CB.CodigoColumn}, New Global.System.Data.DataColumn() {Me.tableDOCUMENTO_WORK_LN_3.CodworkColumn}, false)
        Me.Relations.Add(Me.relationFK__DOCUMENTO_W__Cod31)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCLIENTES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeFORNECEDORES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeGRUPOS_CLIENTES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTIPO_MOEDA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTIPO_RAPPEL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTIPOS_CLIENTE() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTIPOS_DESCONTOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTIPOS_IVA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeVIATURAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeZONAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePAISES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDEPARTAMENTOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeFUNCIONARIOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCOND_PAGAMENTO() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeON_USERS2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeARMAZENS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCAVALETES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCORES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeUMEDIDA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePRODUTOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeMODO_CALCULO() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeAGDIMENSIONAIS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeAGFORMAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTRANSFORM_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTRANSFORM_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTIPOS_TRANSFORM() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCATEGORIAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeABRVDOCS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLOTES_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLOTES_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeProduto_a_produzir() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeProduto_Produzido() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeA_Produzir_Cliente() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeProduzido_Cliente() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeA_Produzir_Cliente_MAN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeProduto_a_Produzir_MAN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeProduto_Produzido_MAN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeProduzido_Cliente_MAN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDELETEPASS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCAPACIDADES_PROD() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCONFIGURACOES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePRODUTOS_FORNECEDORES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeRECIBOS_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeRECIBOS_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeRECIBOS_FOR_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeRECIBOS_FOR_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeOBRAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePRODUTOS_CLIENTES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeMOLDES_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeMOLDES_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDOCUMENTO_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDOCUMENTO_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDOCUMENTO_WORK_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDOCUMENTO_WORK_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDOCUMENTO_B() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTIPOS_DOCUMENTOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePERFIL_VD_DOCUMENTO() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDOCUMENTO_WORK_LN_2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDOCUMENTO_WORK_LN_3() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTABELA_MOLDES_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTABELA_MOLDES_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSMSS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeFABRICANTES_MAQUINAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeMAQUINAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLINHA_MAQUINAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeView_Maquinas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeOptimizacoes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeWaste() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSheetInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCut() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePiece() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeAGRAVAMENTOS_LINHA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeGRUPOS_TRABALHOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeEMPRESA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeEMPRESA1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCONTAS_SNC() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTBPRECOS_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTBPRECOS_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePAGAMENTO_AUTO_FORN_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePAGAMENTO_AUTO_FORN_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePAGAMENTO_AUTO_CLI_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePAGAMENTO_AUTO_CLI_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLOTES_TEMP_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLOTES_TEMP_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSUB_MOLDES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLotes_Tempera_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLotes_Tempera_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDOCFINAL_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDOCFINAL_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeDESCONTOS_CLIENTES_WORKS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeModulos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePAGAMENTOS_COMISSOES_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializePAGAMENTOS_COMISSOES_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeISENCOES_IVA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTIPOS_PRODUTOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTIPOS_DESPESAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSERIES_DOC() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeESTORCAMENTOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCONTACTOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeBANCOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTALAO_DEPOSITO_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeTALAO_DEPOSITO_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLETRAS_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLETRAS_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLETRAS_FOR_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeLETRAS_FOR_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeSTOCKLOTES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCENTROSCUSTOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCODIGOS_EXTERNOS_CLIENTE_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeCODIGOS_EXTERNOS_CLIENTE_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeRINCAO_VD_DOCUMENTO() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeNEW_TRANSFORM_CB() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Function ShouldSerializeNEW_TRANSFORM_LN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As BrirobexDataset = New BrirobexDataset()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CLIENTESRowChangeEventHandler(ByVal sender As Object, ByVal e As CLIENTESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub FORNECEDORESRowChangeEventHandler(ByVal sender As Object, ByVal e As FORNECEDORESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub GRUPOS_CLIENTESRowChangeEventHandler(ByVal sender As Object, ByVal e As GRUPOS_CLIENTESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TIPO_MOEDARowChangeEventHandler(ByVal sender As Object, ByVal e As TIPO_MOEDARowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TIPO_RAPPELRowChangeEventHandler(ByVal sender As Object, ByVal e As TIPO_RAPPELRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TIPOS_CLIENTERowChangeEventHandler(ByVal sender As Object, ByVal e As TIPOS_CLIENTERowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TIPOS_DESCONTOSRowChangeEventHandler(ByVal sender As Object, ByVal e As TIPOS_DESCONTOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TIPOS_IVARowChangeEventHandler(ByVal sender As Object, ByVal e As TIPOS_IVARowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub VIATURASRowChangeEventHandler(ByVal sender As Object, ByVal e As VIATURASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub ZONASRowChangeEventHandler(ByVal sender As Object, ByVal e As ZONASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PAISESRowChangeEventHandler(ByVal sender As Object, ByVal e As PAISESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DEPARTAMENTOSRowChangeEventHandler(ByVal sender As Object, ByVal e As DEPARTAMENTOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub FUNCIONARIOSRowChangeEventHandler(ByVal sender As Object, ByVal e As FUNCIONARIOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub COND_PAGAMENTORowChangeEventHandler(ByVal sender As Object, ByVal e As COND_PAGAMENTORowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub ON_USERS2RowChangeEventHandler(ByVal sender As Object, ByVal e As ON_USERS2RowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub ARMAZENSRowChangeEventHandler(ByVal sender As Object, ByVal e As ARMAZENSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CAVALETESRowChangeEventHandler(ByVal sender As Object, ByVal e As CAVALETESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CORESRowChangeEventHandler(ByVal sender As Object, ByVal e As CORESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub UMEDIDARowChangeEventHandler(ByVal sender As Object, ByVal e As UMEDIDARowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PRODUTOSRowChangeEventHandler(ByVal sender As Object, ByVal e As PRODUTOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub MODO_CALCULORowChangeEventHandler(ByVal sender As Object, ByVal e As MODO_CALCULORowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub AGDIMENSIONAISRowChangeEventHandler(ByVal sender As Object, ByVal e As AGDIMENSIONAISRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub AGFORMASRowChangeEventHandler(ByVal sender As Object, ByVal e As AGFORMASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TRANSFORM_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As TRANSFORM_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TRANSFORM_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As TRANSFORM_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TIPOS_TRANSFORMRowChangeEventHandler(ByVal sender As Object, ByVal e As TIPOS_TRANSFORMRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CATEGORIASRowChangeEventHandler(ByVal sender As Object, ByVal e As CATEGORIASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub ABRVDOCSRowChangeEventHandler(ByVal sender As Object, ByVal e As ABRVDOCSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub LOTES_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As LOTES_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub LOTES_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As LOTES_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub Produto_a_produzirRowChangeEventHandler(ByVal sender As Object, ByVal e As Produto_a_produzirRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub Produto_ProduzidoRowChangeEventHandler(ByVal sender As Object, ByVal e As Produto_ProduzidoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub A_Produzir_ClienteRowChangeEventHandler(ByVal sender As Object, ByVal e As A_Produzir_ClienteRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub Produzido_ClienteRowChangeEventHandler(ByVal sender As Object, ByVal e As Produzido_ClienteRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub A_Produzir_Cliente_MANRowChangeEventHandler(ByVal sender As Object, ByVal e As A_Produzir_Cliente_MANRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub Produto_a_Produzir_MANRowChangeEventHandler(ByVal sender As Object, ByVal e As Produto_a_Produzir_MANRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub Produto_Produzido_MANRowChangeEventHandler(ByVal sender As Object, ByVal e As Produto_Produzido_MANRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub Produzido_Cliente_MANRowChangeEventHandler(ByVal sender As Object, ByVal e As Produzido_Cliente_MANRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DELETEPASSRowChangeEventHandler(ByVal sender As Object, ByVal e As DELETEPASSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CAPACIDADES_PRODRowChangeEventHandler(ByVal sender As Object, ByVal e As CAPACIDADES_PRODRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CONFIGURACOESRowChangeEventHandler(ByVal sender As Object, ByVal e As CONFIGURACOESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PRODUTOS_FORNECEDORESRowChangeEventHandler(ByVal sender As Object, ByVal e As PRODUTOS_FORNECEDORESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub RECIBOS_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As RECIBOS_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub RECIBOS_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As RECIBOS_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub RECIBOS_FOR_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As RECIBOS_FOR_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub RECIBOS_FOR_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As RECIBOS_FOR_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub OBRASRowChangeEventHandler(ByVal sender As Object, ByVal e As OBRASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PRODUTOS_CLIENTESRowChangeEventHandler(ByVal sender As Object, ByVal e As PRODUTOS_CLIENTESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub MOLDES_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As MOLDES_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub MOLDES_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As MOLDES_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DOCUMENTO_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As DOCUMENTO_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DOCUMENTO_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As DOCUMENTO_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DOCUMENTO_WORK_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As DOCUMENTO_WORK_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DOCUMENTO_WORK_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As DOCUMENTO_WORK_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DOCUMENTO_BRowChangeEventHandler(ByVal sender As Object, ByVal e As DOCUMENTO_BRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TIPOS_DOCUMENTOSRowChangeEventHandler(ByVal sender As Object, ByVal e As TIPOS_DOCUMENTOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PERFIL_VD_DOCUMENTORowChangeEventHandler(ByVal sender As Object, ByVal e As PERFIL_VD_DOCUMENTORowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DOCUMENTO_WORK_LN_2RowChangeEventHandler(ByVal sender As Object, ByVal e As DOCUMENTO_WORK_LN_2RowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DOCUMENTO_WORK_LN_3RowChangeEventHandler(ByVal sender As Object, ByVal e As DOCUMENTO_WORK_LN_3RowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TABELA_MOLDES_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As TABELA_MOLDES_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TABELA_MOLDES_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As TABELA_MOLDES_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub SMSSRowChangeEventHandler(ByVal sender As Object, ByVal e As SMSSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub FABRICANTES_MAQUINASRowChangeEventHandler(ByVal sender As Object, ByVal e As FABRICANTES_MAQUINASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub MAQUINASRowChangeEventHandler(ByVal sender As Object, ByVal e As MAQUINASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub LINHA_MAQUINASRowChangeEventHandler(ByVal sender As Object, ByVal e As LINHA_MAQUINASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub View_MaquinasRowChangeEventHandler(ByVal sender As Object, ByVal e As View_MaquinasRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub OptimizacoesRowChangeEventHandler(ByVal sender As Object, ByVal e As OptimizacoesRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub WasteRowChangeEventHandler(ByVal sender As Object, ByVal e As WasteRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub SheetInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As SheetInfoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CutRowChangeEventHandler(ByVal sender As Object, ByVal e As CutRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PieceRowChangeEventHandler(ByVal sender As Object, ByVal e As PieceRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub AGRAVAMENTOS_LINHARowChangeEventHandler(ByVal sender As Object, ByVal e As AGRAVAMENTOS_LINHARowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub GRUPOS_TRABALHOSRowChangeEventHandler(ByVal sender As Object, ByVal e As GRUPOS_TRABALHOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub EMPRESARowChangeEventHandler(ByVal sender As Object, ByVal e As EMPRESARowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub EMPRESA1RowChangeEventHandler(ByVal sender As Object, ByVal e As EMPRESA1RowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CONTAS_SNCRowChangeEventHandler(ByVal sender As Object, ByVal e As CONTAS_SNCRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TBPRECOS_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As TBPRECOS_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TBPRECOS_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As TBPRECOS_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PAGAMENTO_AUTO_FORN_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As PAGAMENTO_AUTO_FORN_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PAGAMENTO_AUTO_FORN_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As PAGAMENTO_AUTO_FORN_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PAGAMENTO_AUTO_CLI_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As PAGAMENTO_AUTO_CLI_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PAGAMENTO_AUTO_CLI_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As PAGAMENTO_AUTO_CLI_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub LOTES_TEMP_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As LOTES_TEMP_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub LOTES_TEMP_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As LOTES_TEMP_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub SUB_MOLDESRowChangeEventHandler(ByVal sender As Object, ByVal e As SUB_MOLDESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub Lotes_Tempera_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As Lotes_Tempera_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub Lotes_Tempera_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As Lotes_Tempera_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DOCFINAL_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As DOCFINAL_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DOCFINAL_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As DOCFINAL_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub DESCONTOS_CLIENTES_WORKSRowChangeEventHandler(ByVal sender As Object, ByVal e As DESCONTOS_CLIENTES_WORKSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub ModulosRowChangeEventHandler(ByVal sender As Object, ByVal e As ModulosRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PAGAMENTOS_COMISSOES_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As PAGAMENTOS_COMISSOES_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub PAGAMENTOS_COMISSOES_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As PAGAMENTOS_COMISSOES_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub ISENCOES_IVARowChangeEventHandler(ByVal sender As Object, ByVal e As ISENCOES_IVARowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TIPOS_PRODUTOSRowChangeEventHandler(ByVal sender As Object, ByVal e As TIPOS_PRODUTOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TIPOS_DESPESASRowChangeEventHandler(ByVal sender As Object, ByVal e As TIPOS_DESPESASRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub SERIES_DOCRowChangeEventHandler(ByVal sender As Object, ByVal e As SERIES_DOCRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub ESTORCAMENTOSRowChangeEventHandler(ByVal sender As Object, ByVal e As ESTORCAMENTOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CONTACTOSRowChangeEventHandler(ByVal sender As Object, ByVal e As CONTACTOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub BANCOSRowChangeEventHandler(ByVal sender As Object, ByVal e As BANCOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TALAO_DEPOSITO_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As TALAO_DEPOSITO_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub TALAO_DEPOSITO_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As TALAO_DEPOSITO_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub LETRAS_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As LETRAS_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub LETRAS_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As LETRAS_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub LETRAS_FOR_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As LETRAS_FOR_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub LETRAS_FOR_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As LETRAS_FOR_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub STOCKLOTESRowChangeEventHandler(ByVal sender As Object, ByVal e As STOCKLOTESRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CENTROSCUSTOSRowChangeEventHandler(ByVal sender As Object, ByVal e As CENTROSCUSTOSRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CODIGOS_EXTERNOS_CLIENTE_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As CODIGOS_EXTERNOS_CLIENTE_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub CODIGOS_EXTERNOS_CLIENTE_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As CODIGOS_EXTERNOS_CLIENTE_LNRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub RINCAO_VD_DOCUMENTORowChangeEventHandler(ByVal sender As Object, ByVal e As RINCAO_VD_DOCUMENTORowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub NEW_TRANSFORM_CBRowChangeEventHandler(ByVal sender As Object, ByVal e As NEW_TRANSFORM_CBRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Delegate Sub NEW_TRANSFORM_LNRowChangeEventHandler(ByVal sender As Object, ByVal e As NEW_TRANSFORM_LNRowChangeEvent)
    
    Partial Public Class CLIENTESDataTable
        Inherits Global.System.Data.TypedTableBase(Of CLIENTESRow)
        
        Private columnNome_Cliente As Global.System.Data.DataColumn
        
        Private columnCod_Postal As Global.System.Data.DataColumn
        
        Private columnCidade As Global.System.Data.DataColumn
        
        Private columnDistrito As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnTelefone_1 As Global.System.Data.DataColumn
        
        Private columnTelefone_2 As Global.System.Data.DataColumn
        
        Private columnTelemovel As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnCod_Postal_2 As Global.System.Data.DataColumn
        
        Private columnCidade_2 As Global.System.Data.DataColumn
        
        Private columnDistrito_2 As Global.System.Data.DataColumn
        
        Private columnContacto As Global.System.Data.DataColumn
        
        Private columnData_Criacao As Global.System.Data.DataColumn
        
        Private columnCriado_por As Global.System.Data.DataColumn
        
        Private columnPais As Global.System.Data.DataColumn
        
        Private columnMoeda As Global.System.Data.DataColumn
        
        Private columnActivo As Global.System.Data.DataColumn
        
        Private columnNome_Banco As Global.System.Data.DataColumn
        
        Private columnNIB As Global.System.Data.DataColumn
        
        Private columnMorada_Banco As Global.System.Data.DataColumn
        
        Private columnLocalidade_Banco As Global.System.Data.DataColumn
        
        Private columnCod_Postal_Banco As Global.System.Data.DataColumn
        
        Private columnDistrito_Banco As Global.System.Data.DataColumn
        
        Private columnGrupo_Clientes As Global.System.Data.DataColumn
        
        Private columnPagamento As Global.System.Data.DataColumn
        
        Private columnTipo_Rappel As Global.System.Data.DataColumn
        
        Private columnLimite_Credito As Global.System.Data.DataColumn
        
        Private columnPreco_Grossista As Global.System.Data.DataColumn
        
        Private columnDias_Pagamento As Global.System.Data.DataColumn
        
        Private columnDesconto_PP As Global.System.Data.DataColumn
        
        Private columnTipo_Cliente As Global.System.Data.DataColumn
        
        Private columnTipo_IVA As Global.System.Data.DataColumn
        
        Private columnSerie_Facturas As Global.System.Data.DataColumn
        
        Private columnNCopias As Global.System.Data.DataColumn
        
        Private columnCodigo_Manual As Global.System.Data.DataColumn
        
        Private columnIBAN As Global.System.Data.DataColumn
        
        Private columnSWIFT As Global.System.Data.DataColumn
        
        Private columnNacional As Global.System.Data.DataColumn
        
        Private columnEstrangeiro As Global.System.Data.DataColumn
        
        Private columnDesconto_1 As Global.System.Data.DataColumn
        
        Private columnDesconto_2 As Global.System.Data.DataColumn
        
        Private columnDesconto_3 As Global.System.Data.DataColumn
        
        Private columnClientePP As Global.System.Data.DataColumn
        
        Private columnwww As Global.System.Data.DataColumn
        
        Private columnZona_Cliente As Global.System.Data.DataColumn
        
        Private columnMorada As Global.System.Data.DataColumn
        
        Private columnLocalidade As Global.System.Data.DataColumn
        
        Private columnMorada_2 As Global.System.Data.DataColumn
        
        Private columnLocalidade_2 As Global.System.Data.DataColumn
        
        Private columnNIF As Global.System.Data.DataColumn
        
        Private columnNome_Firma As Global.System.Data.DataColumn
        
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnTb_Precos As Global.System.Data.DataColumn
        
        Private columnSelfBillingIndicator As Global.System.Data.DataColumn
        
        Private columnRIsencao As Global.System.Data.DataColumn
        
        Private columnDescVS As Global.System.Data.DataColumn
        
        Private columnDescVD As Global.System.Data.DataColumn
        
        Private columnDescVT As Global.System.Data.DataColumn
        
        Private columnDescPC As Global.System.Data.DataColumn
        
        Private columnDescVTp As Global.System.Data.DataColumn
        
        Private columnVEND As Global.System.Data.DataColumn
        
        Private columnPercent_Retencao As Global.System.Data.DataColumn
        
        Private columnMultiplo_Simples As Global.System.Data.DataColumn
        
        Private columnMultiplo_Duplo As Global.System.Data.DataColumn
        
        Private columnMultiplo_Triplo As Global.System.Data.DataColumn
        
        Private columnMultiplo_Temperado As Global.System.Data.DataColumn
        
        Private columnMultiplo_Impresso As Global.System.Data.DataColumn
        
        Private columnAreaVSmin As Global.System.Data.DataColumn
        
        Private columnAreaVDmin As Global.System.Data.DataColumn
        
        Private columnAreaVTmin As Global.System.Data.DataColumn
        
        Private columnAreaVTempMin As Global.System.Data.DataColumn
        
        Private columnAreaVImin As Global.System.Data.DataColumn
        
        Private columnAgrAMVS As Global.System.Data.DataColumn
        
        Private columnAgrAMVD As Global.System.Data.DataColumn
        
        Private columnAgrAMVT As Global.System.Data.DataColumn
        
        Private columnAgrAMVTMP As Global.System.Data.DataColumn
        
        Private columnAgrAMVI As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVD As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVS As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVT As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVTMP As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVI As Global.System.Data.DataColumn
        
        Private columnAreaVLmin As Global.System.Data.DataColumn
        
        Private columnAgrAMVL As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVL As Global.System.Data.DataColumn
        
        Private columnMultiplo_Laminado As Global.System.Data.DataColumn
        
        Private columnObservacoes As Global.System.Data.DataColumn
        
        Private columnVd_Duplo_Base As Global.System.Data.DataColumn
        
        Private columnCaixa_Base As Global.System.Data.DataColumn
        
        Private columnVd_Duplo_Preco_Base As Global.System.Data.DataColumn
        
        Private columnUsaPBaseCliente As Global.System.Data.DataColumn
        
        Private columnGPS1 As Global.System.Data.DataColumn
        
        Private columnGPS2 As Global.System.Data.DataColumn
        
        Private columnPagAtrasoBloqueiaDocs As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CLIENTES"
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
        Public ReadOnly Property Nome_ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome_Cliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_PostalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Postal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CidadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCidade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DistritoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistrito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Telefone_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefone_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Telefone_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefone_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TelemovelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelemovel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_Postal_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Postal_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cidade_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCidade_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Distrito_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistrito_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ContactoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContacto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_CriacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Criacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Criado_porColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriado_por
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPais
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MoedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoeda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ActivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Nome_BancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome_Banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NIBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNIB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Morada_BancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMorada_Banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Localidade_BancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocalidade_Banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_Postal_BancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Postal_Banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Distrito_BancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistrito_Banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Grupo_ClientesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrupo_Clientes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Tipo_RappelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo_Rappel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Limite_CreditoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimite_Credito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Preco_GrossistaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreco_Grossista
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Dias_PagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDias_Pagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Desconto_PPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesconto_PP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Tipo_ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo_Cliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Tipo_IVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo_IVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Serie_FacturasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerie_Facturas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NCopiasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNCopias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Codigo_ManualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo_Manual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IBANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBAN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SWIFTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSWIFT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NacionalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNacional
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EstrangeiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstrangeiro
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
        Public ReadOnly Property ClientePPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientePP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property wwwColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwww
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Zona_ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZona_Cliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MoradaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMorada
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LocalidadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocalidade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Morada_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMorada_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Localidade_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocalidade_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NIFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNIF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Nome_FirmaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome_Firma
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
        Public ReadOnly Property Tb_PrecosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTb_Precos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SelfBillingIndicatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelfBillingIndicator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RIsencaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIsencao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescVSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescVS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescVDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescVD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescVTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescVT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescPCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescPC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescVTpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescVTp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VENDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVEND
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent_RetencaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent_Retencao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Multiplo_SimplesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultiplo_Simples
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Multiplo_DuploColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultiplo_Duplo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Multiplo_TriploColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultiplo_Triplo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Multiplo_TemperadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultiplo_Temperado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Multiplo_ImpressoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultiplo_Impresso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AreaVSminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaVSmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AreaVDminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaVDmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AreaVTminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaVTmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AreaVTempMinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaVTempMin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AreaVIminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaVImin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AgrAMVSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgrAMVS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AgrAMVDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgrAMVD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AgrAMVTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgrAMVT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AgrAMVTMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgrAMVTMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AgrAMVIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgrAMVI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LimAgrAMVDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimAgrAMVD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LimAgrAMVSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimAgrAMVS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LimAgrAMVTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimAgrAMVT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LimAgrAMVTMPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimAgrAMVTMP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LimAgrAMVIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimAgrAMVI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AreaVLminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaVLmin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AgrAMVLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgrAMVL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LimAgrAMVLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLimAgrAMVL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Multiplo_LaminadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMultiplo_Laminado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ObservacoesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObservacoes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Vd_Duplo_BaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVd_Duplo_Base
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Caixa_BaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaixa_Base
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Vd_Duplo_Preco_BaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVd_Duplo_Preco_Base
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UsaPBaseClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsaPBaseCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GPS1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGPS1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property GPS2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGPS2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PagAtrasoBloqueiaDocsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPagAtrasoBloqueiaDocs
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CLIENTESRow
            Get
                Return CType(Me.Rows(index),CLIENTESRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CLIENTESRowChanging As CLIENTESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CLIENTESRowChanged As CLIENTESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CLIENTESRowDeleting As CLIENTESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CLIENTESRowDeleted As CLIENTESRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddCLIENTESRow(ByVal row As CLIENTESRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddCLIENTESRow(ByVal Nome_Cliente As String, ByVal Cod_Postal As String, ByVal Cidade As String, ByVal Distrito As String, ByVal Email As String, ByVal Telefone_1 As String, ByVal Telefone_2 As String, ByVal Telemovel As String, ByVal Fax As String, ByVal Cod_Postal_2 As String, ByVal Cidade_2 As String, ByVal Distrito_2 As String, ByVal Contacto As String, ByVal Data_Criacao As Date, ByVal Criado_por As String, ByVal parentPAISESRowByFK__CLIENTES__Pais__2E1BDC42 As PAISESRow, ByVal parentTIPO_MOEDARowByFK__CLIENTES__Moeda__2F10007B As TIPO_MOEDARow, ByVal Activo As Boolean, ByVal Nome_Banco As String, ByVal NIB As String, ByVal Morada_Banco As String, ByVal Localidade_Banco As String, ByVal Cod_Postal_Banco As String, ByVal Distrito_Banco As String, ByVal Grupo_Clientes As Byte, ByVal parentCOND_PAGAMENTORowByFK__CLIENTES__Pagame__31EC6D26 As COND_PAGAMENTORow, ByVal parentTIPO_RAPPELRowByFK__CLIENTES__Tipo_R__33D4B598 As TIPO_RAPPELRow, ByVal Limite_Credito As Decimal, ByVal Preco_Grossista As Boolean, ByVal Dias_Pagamento As Short, ByVal Desconto_PP As Decimal, ByVal Tipo_Cliente As Byte, ByVal parentTIPOS_IVARowByFK__CLIENTES__Tipo_I__35BCFE0A As TIPOS_IVARow, ByVal Serie_Facturas As String, ByVal NCopias As Byte, ByVal Codigo_Manual As String, ByVal IBAN As String, ByVal SWIFT As String, ByVal Nacional As Boolean, ByVal Estrangeiro As Boolean, ByVal Desconto_1 As Decimal, ByVal Desconto_2 As Decimal, ByVal Desconto_3 As Decimal, ByVal ClientePP As Boolean, ByVal www As String, ByVal parentZONASRowByFK__CLIENTES__Zona_C__300424B4 As ZONASRow, ByVal Morada As String, ByVal Localidade As String, ByVal Morada_2 As String, ByVal Localidade_2 As String, ByVal NIF As String, ByVal Nome_Firma As String, ByVal Tb_Precos As Long, ByVal SelfBillingIndicator As Integer, ByVal RIsencao As String, ByVal DescVS As Decimal, ByVal DescVD As Decimal, ByVal DescVT As Decimal, ByVal DescPC As Decimal, ByVal DescVTp As Decimal, ByVal VEND As String, ByVal Percent_Retencao As Decimal, ByVal Multiplo_Simples As Decimal, ByVal Multiplo_Duplo As Decimal, ByVal Multiplo_Triplo As Decimal, ByVal Multiplo_Temperado As Decimal, ByVal Multiplo_Impresso As Decimal, ByVal AreaVSmin As Decimal, ByVal AreaVDmin As Decimal, ByVal AreaVTmin As Decimal, ByVal AreaVTempMin As Decimal, ByVal AreaVImin As Decimal, ByVal AgrAMVS As Integer, ByVal AgrAMVD As Integer, ByVal AgrAMVT As Integer, ByVal AgrAMVTMP As Integer, ByVal AgrAMVI As Integer, ByVal LimAgrAMVD As Decimal, ByVal LimAgrAMVS As Decimal, ByVal LimAgrAMVT As Decimal, ByVal LimAgrAMVTMP As Decimal, ByVal LimAgrAMVI As Decimal, ByVal AreaVLmin As Decimal, ByVal AgrAMVL As Integer, ByVal LimAgrAMVL As Decimal, ByVal Multiplo_Laminado As Decimal, ByVal Observacoes As String, ByVal Vd_Duplo_Base As String, ByVal Caixa_Base As String, ByVal Vd_Duplo_Preco_Base As Decimal, ByVal UsaPBaseCliente As Boolean, ByVal GPS1 As String, ByVal GPS2 As String, ByVal PagAtrasoBloqueiaDocs As Boolean) As CLIENTESRow
            Dim rowCLIENTESRow As CLIENTESRow = CType(Me.NewRow,CLIENTESRow)
            Dim columnValuesArray() As Object = New Object() {Nome_Cliente, Cod_Postal, Cidade, Distrito, Email, Telefone_1, Telefone_2, Telemovel, Fax, Cod_Postal_2, Cidade_2, Distrito_2, Contacto, Data_Criacao, Criado_por, Nothing, Nothing, Activo, Nome_Banco, NIB, Morada_Banco, Localidade_Banco, Cod_Postal_Banco, Distrito_Banco, Grupo_Clientes, Nothing, Nothing, Limite_Credito, Preco_Grossista, Dias_Pagamento, Desconto_PP, Tipo_Cliente, Nothing, Serie_Facturas, NCopias, Codigo_Manual, IBAN, SWIFT, Nacional, Estrangeiro, Desconto_1, Desconto_2, Desconto_3, ClientePP, www, Nothing, Morada, Localidade, Morada_2, Localidade_2, NIF, Nome_Firma, Nothing, Tb_Precos, SelfBillingIndicator, RIsencao, DescVS, DescVD, DescVT, DescPC, DescVTp, VEND, Percent_Retencao, Multiplo_Simples, Multiplo_Duplo, Multiplo_Triplo, Multiplo_Temperado, Multiplo_Impresso, AreaVSmin, AreaVDmin, AreaVTmin, AreaVTempMin, AreaVImin, AgrAMVS, AgrAMVD, AgrAMVT, AgrAMVTMP, AgrAMVI, LimAgrAMVD, LimAgrAMVS, LimAgrAMVT, LimAgrAMVTMP, LimAgrAMVI, AreaVLmin, AgrAMVL, LimAgrAMVL, Multiplo_Laminado, Observacoes, Vd_Duplo_Base, Caixa_Base, Vd_Duplo_Preco_Base, UsaPBaseCliente, GPS1, GPS2, PagAtrasoBloqueiaDocs}
            If (Not (parentPAISESRowByFK__CLIENTES__Pais__2E1BDC42) Is Nothing) Then
                columnValuesArray(15) = parentPAISESRowByFK__CLIENTES__Pais__2E1BDC42(1)
            End If
            If (Not (parentTIPO_MOEDARowByFK__CLIENTES__Moeda__2F10007B) Is Nothing) Then
                columnValuesArray(16) = parentTIPO_MOEDARowByFK__CLIENTES__Moeda__2F10007B(0)
            End If
            If (Not (parentCOND_PAGAMENTORowByFK__CLIENTES__Pagame__31EC6D26) Is Nothing) Then
                columnValuesArray(25) = parentCOND_PAGAMENTORowByFK__CLIENTES__Pagame__31EC6D26(0)
            End If
            If (Not (parentTIPO_RAPPELRowByFK__CLIENTES__Tipo_R__33D4B598) Is Nothing) Then
                columnValuesArray(26) = parentTIPO_RAPPELRowByFK__CLIENTES__Tipo_R__33D4B598(0)
            End If
            If (Not (parentTIPOS_IVARowByFK__CLIENTES__Tipo_I__35BCFE0A) Is Nothing) Then
                columnValuesArray(32) = parentTIPOS_IVARowByFK__CLIENTES__Tipo_I__35BCFE0A(0)
            End If
            If (Not (parentZONASRowByFK__CLIENTES__Zona_C__300424B4) Is Nothing) Then
                columnValuesArray(45) = parentZONASRowByFK__CLIENTES__Zona_C__300424B4(1)
            End If
            rowCLIENTESRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCLIENTESRow)
            Return rowCLIENTESRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo(ByVal Codigo As Long) As CLIENTESRow
            Return CType(Me.Rows.Find(New Object() {Codigo}),CLIENTESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CLIENTESDataTable = CType(MyBase.Clone,CLIENTESDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CLIENTESDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNome_Cliente = MyBase.Columns("Nome_Cliente")
            Me.columnCod_Postal = MyBase.Columns("Cod_Postal")
            Me.columnCidade = MyBase.Columns("Cidade")
            Me.columnDistrito = MyBase.Columns("Distrito")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnTelefone_1 = MyBase.Columns("Telefone_1")
            Me.columnTelefone_2 = MyBase.Columns("Telefone_2")
            Me.columnTelemovel = MyBase.Columns("Telemovel")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnCod_Postal_2 = MyBase.Columns("Cod_Postal_2")
            Me.columnCidade_2 = MyBase.Columns("Cidade_2")
            Me.columnDistrito_2 = MyBase.Columns("Distrito_2")
            Me.columnContacto = MyBase.Columns("Contacto")
            Me.columnData_Criacao = MyBase.Columns("Data_Criacao")
            Me.columnCriado_por = MyBase.Columns("Criado_por")
            Me.columnPais = MyBase.Columns("Pais")
            Me.columnMoeda = MyBase.Columns("Moeda")
            Me.columnActivo = MyBase.Columns("Activo")
            Me.columnNome_Banco = MyBase.Columns("Nome_Banco")
            Me.columnNIB = MyBase.Columns("NIB")
            Me.columnMorada_Banco = MyBase.Columns("Morada_Banco")
            Me.columnLocalidade_Banco = MyBase.Columns("Localidade_Banco")
            Me.columnCod_Postal_Banco = MyBase.Columns("Cod_Postal_Banco")
            Me.columnDistrito_Banco = MyBase.Columns("Distrito_Banco")
            Me.columnGrupo_Clientes = MyBase.Columns("Grupo_Clientes")
            Me.columnPagamento = MyBase.Columns("Pagamento")
            Me.columnTipo_Rappel = MyBase.Columns("Tipo_Rappel")
            Me.columnLimite_Credito = MyBase.Columns("Limite_Credito")
            Me.columnPreco_Grossista = MyBase.Columns("Preco_Grossista")
            Me.columnDias_Pagamento = MyBase.Columns("Dias_Pagamento")
            Me.columnDesconto_PP = MyBase.Columns("Desconto_PP")
            Me.columnTipo_Cliente = MyBase.Columns("Tipo_Cliente")
            Me.columnTipo_IVA = MyBase.Columns("Tipo_IVA")
            Me.columnSerie_Facturas = MyBase.Columns("Serie_Facturas")
            Me.columnNCopias = MyBase.Columns("NCopias")
            Me.columnCodigo_Manual = MyBase.Columns("Codigo_Manual")
            Me.columnIBAN = MyBase.Columns("IBAN")
            Me.columnSWIFT = MyBase.Columns("SWIFT")
            Me.columnNacional = MyBase.Columns("Nacional")
            Me.columnEstrangeiro = MyBase.Columns("Estrangeiro")
            Me.columnDesconto_1 = MyBase.Columns("Desconto_1")
            Me.columnDesconto_2 = MyBase.Columns("Desconto_2")
            Me.columnDesconto_3 = MyBase.Columns("Desconto_3")
            Me.columnClientePP = MyBase.Columns("ClientePP")
            Me.columnwww = MyBase.Columns("www")
            Me.columnZona_Cliente = MyBase.Columns("Zona_Cliente")
            Me.columnMorada = MyBase.Columns("Morada")
            Me.columnLocalidade = MyBase.Columns("Localidade")
            Me.columnMorada_2 = MyBase.Columns("Morada_2")
            Me.columnLocalidade_2 = MyBase.Columns("Localidade_2")
            Me.columnNIF = MyBase.Columns("NIF")
            Me.columnNome_Firma = MyBase.Columns("Nome_Firma")
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnTb_Precos = MyBase.Columns("Tb_Precos")
            Me.columnSelfBillingIndicator = MyBase.Columns("SelfBillingIndicator")
            Me.columnRIsencao = MyBase.Columns("RIsencao")
            Me.columnDescVS = MyBase.Columns("DescVS")
            Me.columnDescVD = MyBase.Columns("DescVD")
            Me.columnDescVT = MyBase.Columns("DescVT")
            Me.columnDescPC = MyBase.Columns("DescPC")
            Me.columnDescVTp = MyBase.Columns("DescVTp")
            Me.columnVEND = MyBase.Columns("VEND")
            Me.columnPercent_Retencao = MyBase.Columns("Percent_Retencao")
            Me.columnMultiplo_Simples = MyBase.Columns("Multiplo_Simples")
            Me.columnMultiplo_Duplo = MyBase.Columns("Multiplo_Duplo")
            Me.columnMultiplo_Triplo = MyBase.Columns("Multiplo_Triplo")
            Me.columnMultiplo_Temperado = MyBase.Columns("Multiplo_Temperado")
            Me.columnMultiplo_Impresso = MyBase.Columns("Multiplo_Impresso")
            Me.columnAreaVSmin = MyBase.Columns("AreaVSmin")
            Me.columnAreaVDmin = MyBase.Columns("AreaVDmin")
            Me.columnAreaVTmin = MyBase.Columns("AreaVTmin")
            Me.columnAreaVTempMin = MyBase.Columns("AreaVTempMin")
            Me.columnAreaVImin = MyBase.Columns("AreaVImin")
            Me.columnAgrAMVS = MyBase.Columns("AgrAMVS")
            Me.columnAgrAMVD = MyBase.Columns("AgrAMVD")
            Me.columnAgrAMVT = MyBase.Columns("AgrAMVT")
            Me.columnAgrAMVTMP = MyBase.Columns("AgrAMVTMP")
            Me.columnAgrAMVI = MyBase.Columns("AgrAMVI")
            Me.columnLimAgrAMVD = MyBase.Columns("LimAgrAMVD")
            Me.columnLimAgrAMVS = MyBase.Columns("LimAgrAMVS")
            Me.columnLimAgrAMVT = MyBase.Columns("LimAgrAMVT")
            Me.columnLimAgrAMVTMP = MyBase.Columns("LimAgrAMVTMP")
            Me.columnLimAgrAMVI = MyBase.Columns("LimAgrAMVI")
            Me.columnAreaVLmin = MyBase.Columns("AreaVLmin")
            Me.columnAgrAMVL = MyBase.Columns("AgrAMVL")
            Me.columnLimAgrAMVL = MyBase.Columns("LimAgrAMVL")
            Me.columnMultiplo_Laminado = MyBase.Columns("Multiplo_Laminado")
            Me.columnObservacoes = MyBase.Columns("Observacoes")
            Me.columnVd_Duplo_Base = MyBase.Columns("Vd_Duplo_Base")
            Me.columnCaixa_Base = MyBase.Columns("Caixa_Base")
            Me.columnVd_Duplo_Preco_Base = MyBase.Columns("Vd_Duplo_Preco_Base")
            Me.columnUsaPBaseCliente = MyBase.Columns("UsaPBaseCliente")
            Me.columnGPS1 = MyBase.Columns("GPS1")
            Me.columnGPS2 = MyBase.Columns("GPS2")
            Me.columnPagAtrasoBloqueiaDocs = MyBase.Columns("PagAtrasoBloqueiaDocs")
        End Sub
    End Class
    
    Partial Public Class DOCUMENTO_CBDataTable
        Inherits Global.System.Data.TypedTableBase(Of DOCUMENTO_CBRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodigo_Auto = New Global.System.Data.DataColumn("Codigo_Auto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo_Auto)
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnData_Pedido = New Global.System.Data.DataColumn("Data_Pedido", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Pedido)
            Me.columnData_Entrega = New Global.System.Data.DataColumn("Data_Entrega", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Entrega)
            Me.columnRequisicao = New Global.System.Data.DataColumn("Requisicao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequisicao)
            Me.columnArea_Total = New Global.System.Data.DataColumn("Area_Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea_Total)
            Me.columnN_Linhas = New Global.System.Data.DataColumn("N_Linhas", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_Linhas)
            Me.columnTotal_PC = New Global.System.Data.DataColumn("Total_PC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_PC)
            Me.columnModificado = New Global.System.Data.DataColumn("Modificado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModificado)
            Me.columnNome_Cliente = New Global.System.Data.DataColumn("Nome_Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome_Cliente)
            Me.columnCBarras = New Global.System.Data.DataColumn("CBarras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCBarras)
            Me.columnPeso_Total = New Global.System.Data.DataColumn("Peso_Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso_Total)
            Me.columnOPrinted = New Global.System.Data.DataColumn("OPrinted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPrinted)
            Me.columnValor_Base = New Global.System.Data.DataColumn("Valor_Base", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor_Base)
            Me.columnDescontos = New Global.System.Data.DataColumn("Descontos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescontos)
            Me.columnCstTransp = New Global.System.Data.DataColumn("CstTransp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCstTransp)
            Me.columnValorTotal = New Global.System.Data.DataColumn("ValorTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorTotal)
            Me.columnValorIva = New Global.System.Data.DataColumn("ValorIva", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorIva)
            Me.columnAgrvEnergetico = New Global.System.Data.DataColumn("AgrvEnergetico", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrvEnergetico)
            Me.columnGrandTotal = New Global.System.Data.DataColumn("GrandTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrandTotal)
            Me.columnDesconto_PP = New Global.System.Data.DataColumn("Desconto_PP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_PP)
            Me.columnPercentDescontoPP = New Global.System.Data.DataColumn("PercentDescontoPP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentDescontoPP)
            Me.columnValorDescPP = New Global.System.Data.DataColumn("ValorDescPP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorDescPP)
            Me.columnPercentDescontoGlobal = New Global.System.Data.DataColumn("PercentDescontoGlobal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentDescontoGlobal)
            Me.columnDescontosGlobais = New Global.System.Data.DataColumn("DescontosGlobais", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescontosGlobais)
            Me.columnDataEmissao = New Global.System.Data.DataColumn("DataEmissao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataEmissao)
            Me.columnCodRecibo = New Global.System.Data.DataColumn("CodRecibo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodRecibo)
            Me.columnExport_GRM = New Global.System.Data.DataColumn("Export_GRM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GRM)
            Me.columnExport_GT = New Global.System.Data.DataColumn("Export_GT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GT)
            Me.columnExport_GTO = New Global.System.Data.DataColumn("Export_GTO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GTO)
            Me.columnExport_OP = New Global.System.Data.DataColumn("Export_OP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OP)
            Me.columnExport_OPNC = New Global.System.Data.DataColumn("Export_OPNC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OPNC)
            Me.columnExport_OPM = New Global.System.Data.DataColumn("Export_OPM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OPM)
            Me.columnTotal_VD = New Global.System.Data.DataColumn("Total_VD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_VD)
            Me.columnCod_Obra = New Global.System.Data.DataColumn("Cod_Obra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Obra)
            Me.columnViatura = New Global.System.Data.DataColumn("Viatura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnViatura)
            Me.columnLocal_Carga = New Global.System.Data.DataColumn("Local_Carga", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocal_Carga)
            Me.columnLocal_Descarga = New Global.System.Data.DataColumn("Local_Descarga", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocal_Descarga)
            Me.columnData_Carga = New Global.System.Data.DataColumn("Data_Carga", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Carga)
            Me.columnHora_Carga = New Global.System.Data.DataColumn("Hora_Carga", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHora_Carga)
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnMorada = New Global.System.Data.DataColumn("Morada", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMorada)
            Me.columnLocalidade = New Global.System.Data.DataColumn("Localidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalidade)
            Me.columnCod_Postal = New Global.System.Data.DataColumn("Cod_Postal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Postal)
            Me.columnCidade = New Global.System.Data.DataColumn("Cidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCidade)
            Me.columnPais = New Global.System.Data.DataColumn("Pais", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPais)
            Me.columnMesmo_Destino = New Global.System.Data.DataColumn("Mesmo_Destino", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMesmo_Destino)
            Me.columnTipo_Doc = New Global.System.Data.DataColumn("Tipo_Doc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_Doc)
            Me.columnExport_FT = New Global.System.Data.DataColumn("Export_FT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_FT)
            Me.columnCriado = New Global.System.Data.DataColumn("Criado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriado)
            Me.columnExport_ORC = New Global.System.Data.DataColumn("Export_ORC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_ORC)
            Me.columnExport_OPMT = New Global.System.Data.DataColumn("Export_OPMT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OPMT)
            Me.columnExport_NTD = New Global.System.Data.DataColumn("Export_NTD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_NTD)
            Me.columnExport_NTC = New Global.System.Data.DataColumn("Export_NTC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_NTC)
            Me.columnExport_VND = New Global.System.Data.DataColumn("Export_VND", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_VND)
            Me.columnPronto = New Global.System.Data.DataColumn("Pronto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPronto)
            Me.columnExecuting = New Global.System.Data.DataColumn("Executing", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExecuting)
            Me.columnOptimizado = New Global.System.Data.DataColumn("Optimizado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOptimizado)
            Me.columnAreaOptz = New Global.System.Data.DataColumn("AreaOptz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaOptz)
            Me.columnCod_Cliente = New Global.System.Data.DataColumn("Cod_Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Cliente)
            Me.columnExport_DEV = New Global.System.Data.DataColumn("Export_DEV", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_DEV)
            Me.columnExport_EMP = New Global.System.Data.DataColumn("Export_EMP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_EMP)
            Me.columnExport_ENC = New Global.System.Data.DataColumn("Export_ENC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_ENC)
            Me.columnLiquidado = New Global.System.Data.DataColumn("Liquidado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLiquidado)
            Me.columnCodDocFor = New Global.System.Data.DataColumn("CodDocFor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDocFor)
            Me.columnDataDocFor = New Global.System.Data.DataColumn("DataDocFor", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDocFor)
            Me.columnExportCont = New Global.System.Data.DataColumn("ExportCont", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportCont)
            Me.columnEmitir = New Global.System.Data.DataColumn("Emitir", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmitir)
            Me.columnArea_Total_Optz = New Global.System.Data.DataColumn("Area_Total_Optz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea_Total_Optz)
            Me.columnPeso_Total_Optz = New Global.System.Data.DataColumn("Peso_Total_Optz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso_Total_Optz)
            Me.columnObservacoes = New Global.System.Data.DataColumn("Observacoes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservacoes)
            Me.columnExport_NC = New Global.System.Data.DataColumn("Export_NC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_NC)
            Me.columnCodGRM = New Global.System.Data.DataColumn("CodGRM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGRM)
            Me.columnCodFT = New Global.System.Data.DataColumn("CodFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodFT)
            Me.columnCodGT = New Global.System.Data.DataColumn("CodGT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGT)
            Me.columnCodGTO = New Global.System.Data.DataColumn("CodGTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGTO)
            Me.columnCodOP = New Global.System.Data.DataColumn("CodOP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOP)
            Me.columnCodOPNC = New Global.System.Data.DataColumn("CodOPNC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOPNC)
            Me.columnCodOPM = New Global.System.Data.DataColumn("CodOPM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOPM)
            Me.columnCodOrc = New Global.System.Data.DataColumn("CodOrc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOrc)
            Me.columnCodOPMT = New Global.System.Data.DataColumn("CodOPMT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOPMT)
            Me.columnCodNTD = New Global.System.Data.DataColumn("CodNTD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodNTD)
            Me.columnCodNTC = New Global.System.Data.DataColumn("CodNTC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodNTC)
            Me.columnCodVND = New Global.System.Data.DataColumn("CodVND", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodVND)
            Me.columnCodDEV = New Global.System.Data.DataColumn("CodDEV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDEV)
            Me.columnCodEMP = New Global.System.Data.DataColumn("CodEMP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEMP)
            Me.columnCodENC = New Global.System.Data.DataColumn("CodENC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodENC)
            Me.columnCod_NC = New Global.System.Data.DataColumn("Cod_NC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_NC)
            Me.columnTotal_ML = New Global.System.Data.DataColumn("Total_ML", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_ML)
            Me.columnData_Conclusao = New Global.System.Data.DataColumn("Data_Conclusao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Conclusao)
            Me.columnExport_FT_FC = New Global.System.Data.DataColumn("Export_FT_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_FT_FC)
            Me.columnCodFT_FC = New Global.System.Data.DataColumn("CodFT_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodFT_FC)
            Me.columnExport_GRM_FC = New Global.System.Data.DataColumn("Export_GRM_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GRM_FC)
            Me.columnCodGRM_FC = New Global.System.Data.DataColumn("CodGRM_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGRM_FC)
            Me.columnExport_GT_FC = New Global.System.Data.DataColumn("Export_GT_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GT_FC)
            Me.columnCodGT_FC = New Global.System.Data.DataColumn("CodGT_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGT_FC)
            Me.columnExport_GTO_FC = New Global.System.Data.DataColumn("Export_GTO_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GTO_FC)
            Me.columnCodGTO_FC = New Global.System.Data.DataColumn("CodGTO_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGTO_FC)
            Me.columnExport_VND_FC = New Global.System.Data.DataColumn("Export_VND_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_VND_FC)
            Me.columnCodVND_FC = New Global.System.Data.DataColumn("CodVND_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodVND_FC)
            Me.columnInvoiceStatus = New Global.System.Data.DataColumn("InvoiceStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceStatus)
            Me.columnHash = New Global.System.Data.DataColumn("Hash", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHash)
            Me.columnHashControl = New Global.System.Data.DataColumn("HashControl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHashControl)
            Me.columnContencioso = New Global.System.Data.DataColumn("Contencioso", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContencioso)
            Me.columnVPendente = New Global.System.Data.DataColumn("VPendente", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVPendente)
            Me.columnDataVencimento = New Global.System.Data.DataColumn("DataVencimento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataVencimento)
            Me.columnExport_XML = New Global.System.Data.DataColumn("Export_XML", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_XML)
            Me.columnintNumero = New Global.System.Data.DataColumn("intNumero", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnintNumero)
            Me.columnInEdit = New Global.System.Data.DataColumn("InEdit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInEdit)
            Me.columnVendedor = New Global.System.Data.DataColumn("Vendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendedor)
            Me.columnDataPago = New Global.System.Data.DataColumn("DataPago", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPago)
            Me.columnPagoPor = New Global.System.Data.DataColumn("PagoPor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagoPor)
            Me.columnCodPagamento = New Global.System.Data.DataColumn("CodPagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodPagamento)
            Me.columnTaxa_Iva = New Global.System.Data.DataColumn("Taxa_Iva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxa_Iva)
            Me.columnCond_Pagamento = New Global.System.Data.DataColumn("Cond_Pagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCond_Pagamento)
            Me.columnRIsencao = New Global.System.Data.DataColumn("RIsencao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIsencao)
            Me.columnNIF = New Global.System.Data.DataColumn("NIF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIF)
            Me.columnTipoDespesa = New Global.System.Data.DataColumn("TipoDespesa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDespesa)
            Me.columnSentAT = New Global.System.Data.DataColumn("SentAT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSentAT)
            Me.columnSerie = New Global.System.Data.DataColumn("Serie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerie)
            Me.columnATDocCodeID = New Global.System.Data.DataColumn("ATDocCodeID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnATDocCodeID)
            Me.columnPercent_Retencao = New Global.System.Data.DataColumn("Percent_Retencao", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent_Retencao)
            Me.columnValor_Retencao = New Global.System.Data.DataColumn("Valor_Retencao", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor_Retencao)
            Me.columnTotal_Sem_Retencao = New Global.System.Data.DataColumn("Total_Sem_Retencao", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_Sem_Retencao)
            Me.columnSinal = New Global.System.Data.DataColumn("Sinal", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSinal)
            Me.columnEstOrcamento = New Global.System.Data.DataColumn("EstOrcamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstOrcamento)
            Me.columnCod_Contacto = New Global.System.Data.DataColumn("Cod_Contacto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Contacto)
            Me.columnReferencia_MB = New Global.System.Data.DataColumn("Referencia_MB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferencia_MB)
            Me.columnCambio = New Global.System.Data.DataColumn("Cambio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCambio)
            Me.columnMoeda = New Global.System.Data.DataColumn("Moeda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoeda)
            Me.columnMoedaSec = New Global.System.Data.DataColumn("MoedaSec", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoedaSec)
            Me.columnZona_Cliente = New Global.System.Data.DataColumn("Zona_Cliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZona_Cliente)
            Me.columnIMG = New Global.System.Data.DataColumn("IMG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIMG)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo_Auto}, true))
            Me.columnCodigo_Auto.AutoIncrement = true
            Me.columnCodigo_Auto.AutoIncrementSeed = -1
            Me.columnCodigo_Auto.AutoIncrementStep = -1
            Me.columnCodigo_Auto.AllowDBNull = false
            Me.columnCodigo_Auto.ReadOnly = true
            Me.columnCodigo_Auto.Unique = true
        End Sub
    End Class
    
    Partial Public Class DOCUMENTO_LNDataTable
        Inherits Global.System.Data.TypedTableBase(Of DOCUMENTO_LNRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodigo_Auto = New Global.System.Data.DataColumn("Codigo_Auto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo_Auto)
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnCod_Prod = New Global.System.Data.DataColumn("Cod_Prod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Prod)
            Me.columnQuantidade = New Global.System.Data.DataColumn("Quantidade", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantidade)
            Me.columnLargura = New Global.System.Data.DataColumn("Largura", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLargura)
            Me.columnAltura = New Global.System.Data.DataColumn("Altura", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltura)
            Me.columnVLargura = New Global.System.Data.DataColumn("VLargura", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVLargura)
            Me.columnVAltura = New Global.System.Data.DataColumn("VAltura", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVAltura)
            Me.columnCBarras = New Global.System.Data.DataColumn("CBarras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCBarras)
            Me.columnArea = New Global.System.Data.DataColumn("Area", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea)
            Me.columnPeso_Unit = New Global.System.Data.DataColumn("Peso_Unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso_Unit)
            Me.columnPeso_TL = New Global.System.Data.DataColumn("Peso_TL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso_TL)
            Me.columnCodWork = New Global.System.Data.DataColumn("CodWork", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodWork)
            Me.columnNotas = New Global.System.Data.DataColumn("Notas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotas)
            Me.columnTpProd = New Global.System.Data.DataColumn("TpProd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTpProd)
            Me.columnCaixaDp = New Global.System.Data.DataColumn("CaixaDp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaixaDp)
            Me.columnCod_Prod_Dp = New Global.System.Data.DataColumn("Cod_Prod_Dp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Prod_Dp)
            Me.columnCaixaTrp = New Global.System.Data.DataColumn("CaixaTrp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaixaTrp)
            Me.columnCod_Prod_Trp = New Global.System.Data.DataColumn("Cod_Prod_Trp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Prod_Trp)
            Me.columnArestaMM = New Global.System.Data.DataColumn("ArestaMM", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArestaMM)
            Me.columnArea_Unit = New Global.System.Data.DataColumn("Area_Unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea_Unit)
            Me.columnPreco_M2 = New Global.System.Data.DataColumn("Preco_M2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreco_M2)
            Me.columnPreco_Unit = New Global.System.Data.DataColumn("Preco_Unit", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreco_Unit)
            Me.columnDescontos = New Global.System.Data.DataColumn("Descontos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescontos)
            Me.columnPreco_Total = New Global.System.Data.DataColumn("Preco_Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreco_Total)
            Me.columnDesconto_1 = New Global.System.Data.DataColumn("Desconto_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_1)
            Me.columnDesconto_2 = New Global.System.Data.DataColumn("Desconto_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_2)
            Me.columnDesconto_3 = New Global.System.Data.DataColumn("Desconto_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_3)
            Me.columnNArestasLarg = New Global.System.Data.DataColumn("NArestasLarg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNArestasLarg)
            Me.columnNArestasAlt = New Global.System.Data.DataColumn("NArestasAlt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNArestasAlt)
            Me.columnInstalacao = New Global.System.Data.DataColumn("Instalacao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInstalacao)
            Me.columnNPerfilAlt = New Global.System.Data.DataColumn("NPerfilAlt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPerfilAlt)
            Me.columnNPerfilLarg = New Global.System.Data.DataColumn("NPerfilLarg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPerfilLarg)
            Me.columnPronto = New Global.System.Data.DataColumn("Pronto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPronto)
            Me.columnExecuting = New Global.System.Data.DataColumn("Executing", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExecuting)
            Me.columnForma = New Global.System.Data.DataColumn("Forma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForma)
            Me.columnOptimizado = New Global.System.Data.DataColumn("Optimizado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOptimizado)
            Me.columnLinha = New Global.System.Data.DataColumn("Linha", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinha)
            Me.columnOptimizado2 = New Global.System.Data.DataColumn("Optimizado2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOptimizado2)
            Me.columnOptimizado3 = New Global.System.Data.DataColumn("Optimizado3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOptimizado3)
            Me.columnAreaOptz = New Global.System.Data.DataColumn("AreaOptz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaOptz)
            Me.columnExport_GRM = New Global.System.Data.DataColumn("Export_GRM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GRM)
            Me.columnExport_GT = New Global.System.Data.DataColumn("Export_GT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GT)
            Me.columnExport_GTO = New Global.System.Data.DataColumn("Export_GTO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GTO)
            Me.columnExport_OP = New Global.System.Data.DataColumn("Export_OP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OP)
            Me.columnExport_OPNC = New Global.System.Data.DataColumn("Export_OPNC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OPNC)
            Me.columnExport_OPM = New Global.System.Data.DataColumn("Export_OPM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OPM)
            Me.columnExport_FT = New Global.System.Data.DataColumn("Export_FT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_FT)
            Me.columnExport_ORC = New Global.System.Data.DataColumn("Export_ORC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_ORC)
            Me.columnExport_OPMT = New Global.System.Data.DataColumn("Export_OPMT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OPMT)
            Me.columnExport_NTD = New Global.System.Data.DataColumn("Export_NTD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_NTD)
            Me.columnExport_NTC = New Global.System.Data.DataColumn("Export_NTC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_NTC)
            Me.columnExport_VND = New Global.System.Data.DataColumn("Export_VND", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_VND)
            Me.columnCodGRM = New Global.System.Data.DataColumn("CodGRM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGRM)
            Me.columnCodGT = New Global.System.Data.DataColumn("CodGT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGT)
            Me.columnCodGTO = New Global.System.Data.DataColumn("CodGTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGTO)
            Me.columnCodOP = New Global.System.Data.DataColumn("CodOP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOP)
            Me.columnCodOPNC = New Global.System.Data.DataColumn("CodOPNC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOPNC)
            Me.columnCodOPM = New Global.System.Data.DataColumn("CodOPM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOPM)
            Me.columnCodFT = New Global.System.Data.DataColumn("CodFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodFT)
            Me.columnCodORC = New Global.System.Data.DataColumn("CodORC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodORC)
            Me.columnCodOPMT = New Global.System.Data.DataColumn("CodOPMT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOPMT)
            Me.columnCodNTD = New Global.System.Data.DataColumn("CodNTD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodNTD)
            Me.columnCodNTC = New Global.System.Data.DataColumn("CodNTC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodNTC)
            Me.columnCodVND = New Global.System.Data.DataColumn("CodVND", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodVND)
            Me.columnPrioritario = New Global.System.Data.DataColumn("Prioritario", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrioritario)
            Me.columnExport_DEV = New Global.System.Data.DataColumn("Export_DEV", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_DEV)
            Me.columnExport_ENC = New Global.System.Data.DataColumn("Export_ENC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_ENC)
            Me.columnExport_EMP = New Global.System.Data.DataColumn("Export_EMP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_EMP)
            Me.columnCodDEV = New Global.System.Data.DataColumn("CodDEV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDEV)
            Me.columnCodENC = New Global.System.Data.DataColumn("CodENC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodENC)
            Me.columnCodEMP = New Global.System.Data.DataColumn("CodEMP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEMP)
            Me.columnQuantProduzir = New Global.System.Data.DataColumn("QuantProduzir", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantProduzir)
            Me.columnArestaMM_2 = New Global.System.Data.DataColumn("ArestaMM_2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArestaMM_2)
            Me.columnArestaMM_3 = New Global.System.Data.DataColumn("ArestaMM_3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArestaMM_3)
            Me.columnQuantProduzido = New Global.System.Data.DataColumn("QuantProduzido", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantProduzido)
            Me.columnUMedida = New Global.System.Data.DataColumn("UMedida", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUMedida)
            Me.columnValor1 = New Global.System.Data.DataColumn("Valor1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor1)
            Me.columnValor2 = New Global.System.Data.DataColumn("Valor2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor2)
            Me.columnValor3 = New Global.System.Data.DataColumn("Valor3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor3)
            Me.columnPrecoBase = New Global.System.Data.DataColumn("PrecoBase", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecoBase)
            Me.columnValorCXDP = New Global.System.Data.DataColumn("ValorCXDP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorCXDP)
            Me.columnValorCXTP = New Global.System.Data.DataColumn("ValorCXTP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorCXTP)
            Me.columnPrecoManual = New Global.System.Data.DataColumn("PrecoManual", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecoManual)
            Me.columnDescricao = New Global.System.Data.DataColumn("Descricao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescricao)
            Me.columnTaxa_Iva = New Global.System.Data.DataColumn("Taxa_Iva", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaxa_Iva)
            Me.columnValor_Iva = New Global.System.Data.DataColumn("Valor_Iva", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor_Iva)
            Me.columnReferencia = New Global.System.Data.DataColumn("Referencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferencia)
            Me.columnLargOpti_1 = New Global.System.Data.DataColumn("LargOpti_1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLargOpti_1)
            Me.columnAltOpti_1 = New Global.System.Data.DataColumn("AltOpti_1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltOpti_1)
            Me.columnLargOpti_2 = New Global.System.Data.DataColumn("LargOpti_2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLargOpti_2)
            Me.columnAltOpti_2 = New Global.System.Data.DataColumn("AltOpti_2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltOpti_2)
            Me.columnLargOpti_3 = New Global.System.Data.DataColumn("LargOpti_3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLargOpti_3)
            Me.columnAltOpti_3 = New Global.System.Data.DataColumn("AltOpti_3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltOpti_3)
            Me.columnAgravamentos = New Global.System.Data.DataColumn("Agravamentos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgravamentos)
            Me.columnDecalado = New Global.System.Data.DataColumn("Decalado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDecalado)
            Me.columnArea_Unit_Optz = New Global.System.Data.DataColumn("Area_Unit_Optz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea_Unit_Optz)
            Me.columnArea_Total_Optz = New Global.System.Data.DataColumn("Area_Total_Optz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea_Total_Optz)
            Me.columnPeso_Unit_Optz = New Global.System.Data.DataColumn("Peso_Unit_Optz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso_Unit_Optz)
            Me.columnPeso_Total_Optz = New Global.System.Data.DataColumn("Peso_Total_Optz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso_Total_Optz)
            Me.columnCod_NC = New Global.System.Data.DataColumn("Cod_NC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_NC)
            Me.columnExport_NC = New Global.System.Data.DataColumn("Export_NC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_NC)
            Me.columnCodFornecedor = New Global.System.Data.DataColumn("CodFornecedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodFornecedor)
            Me.columnExport_FT_FC = New Global.System.Data.DataColumn("Export_FT_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_FT_FC)
            Me.columnCodFT_FC = New Global.System.Data.DataColumn("CodFT_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodFT_FC)
            Me.columnExport_GRM_FC = New Global.System.Data.DataColumn("Export_GRM_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GRM_FC)
            Me.columnCodGRM_FC = New Global.System.Data.DataColumn("CodGRM_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGRM_FC)
            Me.columnExport_GT_FC = New Global.System.Data.DataColumn("Export_GT_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GT_FC)
            Me.columnCodGT_FC = New Global.System.Data.DataColumn("CodGT_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGT_FC)
            Me.columnExport_GTO_FC = New Global.System.Data.DataColumn("Export_GTO_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GTO_FC)
            Me.columnCodGTO_FC = New Global.System.Data.DataColumn("CodGTO_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGTO_FC)
            Me.columnExport_VND_FC = New Global.System.Data.DataColumn("Export_VND_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_VND_FC)
            Me.columnCodVND_FC = New Global.System.Data.DataColumn("CodVND_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodVND_FC)
            Me.columnMdCalc = New Global.System.Data.DataColumn("MdCalc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMdCalc)
            Me.columnChMdCalc = New Global.System.Data.DataColumn("ChMdCalc", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChMdCalc)
            Me.columnCPrdDesc = New Global.System.Data.DataColumn("CPrdDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPrdDesc)
            Me.columnQtCPrd = New Global.System.Data.DataColumn("QtCPrd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtCPrd)
            Me.columnQuant_Seguranca = New Global.System.Data.DataColumn("Quant_Seguranca", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuant_Seguranca)
            Me.columnRIsencao = New Global.System.Data.DataColumn("RIsencao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIsencao)
            Me.columnOrig_Retalhos = New Global.System.Data.DataColumn("Orig_Retalhos", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrig_Retalhos)
            Me.columnVChapa = New Global.System.Data.DataColumn("VChapa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVChapa)
            Me.columnCod_Lote = New Global.System.Data.DataColumn("Cod_Lote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Lote)
            Me.columnCtrCustos = New Global.System.Data.DataColumn("CtrCustos", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCtrCustos)
            Me.columnBLOQUEIA_EXPORTACOES = New Global.System.Data.DataColumn("BLOQUEIA_EXPORTACOES", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBLOQUEIA_EXPORTACOES)
            Me.columnCodigoExternoClienteCbId = New Global.System.Data.DataColumn("CodigoExternoClienteCbId", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigoExternoClienteCbId)
            Me.columnCodigoExternoClienteCbCode = New Global.System.Data.DataColumn("CodigoExternoClienteCbCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigoExternoClienteCbCode)
            Me.columnGroupedExternalCodeHeaderId = New Global.System.Data.DataColumn("GroupedExternalCodeHeaderId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupedExternalCodeHeaderId)
            Me.columnGroupedExternalCodeHeaderCode = New Global.System.Data.DataColumn("GroupedExternalCodeHeaderCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupedExternalCodeHeaderCode)
            Me.columnGroupedExternalCodeHeaderQuantity = New Global.System.Data.DataColumn("GroupedExternalCodeHeaderQuantity", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupedExternalCodeHeaderQuantity)
            Me.columnLineOrder = New Global.System.Data.DataColumn("LineOrder", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineOrder)
            Me.columnUniqueProductID = New Global.System.Data.DataColumn("UniqueProductID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUniqueProductID)
            Me.columnUniqueProductCode = New Global.System.Data.DataColumn("UniqueProductCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUniqueProductCode)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo_Auto}, true))
            Me.columnCodigo_Auto.AutoIncrement = true
            Me.columnCodigo_Auto.AutoIncrementSeed = -1
            Me.columnCodigo_Auto.AutoIncrementStep = -1
            Me.columnCodigo_Auto.AllowDBNull = false
            Me.columnCodigo_Auto.ReadOnly = true
            Me.columnCodigo_Auto.Unique = true
            Me.columnCod_Prod.MaxLength = 30
            Me.columnCBarras.MaxLength = 100
            Me.columnNotas.MaxLength = 160
            Me.columnTpProd.MaxLength = 3
            Me.columnCaixaDp.MaxLength = 30
            Me.columnCod_Prod_Dp.MaxLength = 30
            Me.columnCaixaTrp.MaxLength = 30
            Me.columnCod_Prod_Trp.MaxLength = 30
            Me.columnInstalacao.MaxLength = 1
            Me.columnForma.MaxLength = 50
            Me.columnCodGRM.MaxLength = 100
            Me.columnCodGT.MaxLength = 100
            Me.columnCodGTO.MaxLength = 100
            Me.columnCodOP.MaxLength = 100
            Me.columnCodOPNC.MaxLength = 100
            Me.columnCodOPM.MaxLength = 100
            Me.columnCodFT.MaxLength = 100
            Me.columnCodORC.MaxLength = 100
            Me.columnCodOPMT.MaxLength = 100
            Me.columnCodNTD.MaxLength = 100
            Me.columnCodNTC.MaxLength = 100
            Me.columnCodVND.MaxLength = 100
            Me.columnCodDEV.MaxLength = 100
            Me.columnCodENC.MaxLength = 100
            Me.columnCodEMP.MaxLength = 100
            Me.columnUMedida.MaxLength = 50
            Me.columnDescricao.MaxLength = 250
            Me.columnReferencia.MaxLength = 50
            Me.columnCod_NC.MaxLength = 100
            Me.columnCodFornecedor.MaxLength = 10
            Me.columnCodFT_FC.MaxLength = 100
            Me.columnCodGRM_FC.MaxLength = 100
            Me.columnCodGT_FC.MaxLength = 100
            Me.columnCodGTO_FC.MaxLength = 100
            Me.columnCodVND_FC.MaxLength = 100
            Me.columnMdCalc.MaxLength = 3
            Me.columnCPrdDesc.MaxLength = 20
            Me.columnQtCPrd.MaxLength = 3
            Me.columnRIsencao.MaxLength = 150
            Me.columnOrig_Retalhos.MaxLength = 100
            Me.columnCod_Lote.MaxLength = 50
            Me.columnCtrCustos.MaxLength = 20
            Me.columnCodigoExternoClienteCbCode.MaxLength = 50
            Me.columnGroupedExternalCodeHeaderCode.MaxLength = 30
            Me.columnUniqueProductCode.MaxLength = 30
        End Sub
    End Class
    
    Partial Public Class SMSSDataTable
        Inherits Global.System.Data.TypedTableBase(Of SMSSRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SMSS"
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
        Public ReadOnly Property SmsFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSmsFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SmsToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSmsTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_MostraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Mostra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AssuntoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssunto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SmsMgsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSmsMgs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VistoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVisto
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SMSSRow
            Get
                Return CType(Me.Rows(index),SMSSRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SMSSRowChanging As SMSSRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event SMSSRowChanged As SMSSRowChangeEventHandler
    End Class
    
    Partial Public Class TABELA_MOLDES_LNDataTable
        Inherits Global.System.Data.TypedTableBase(Of TABELA_MOLDES_LNRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TABELA_MOLDES_LNRowChanging As TABELA_MOLDES_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TABELA_MOLDES_LNRowChanged As TABELA_MOLDES_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TABELA_MOLDES_LNRowDeleting As TABELA_MOLDES_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event TABELA_MOLDES_LNRowDeleted As TABELA_MOLDES_LNRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddTABELA_MOLDES_LNRow(ByVal row As TABELA_MOLDES_LNRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddTABELA_MOLDES_LNRow(ByVal parentTABELA_MOLDES_CBRowByFK__TABELA_MO__Codig__7BFB3C20 As TABELA_MOLDES_CBRow, ByVal CodForma As Long, ByVal Descricao As String, ByVal CrdX As Integer, ByVal CrdY As Integer, ByVal Diametro As Integer, ByVal CrdX2 As Integer, ByVal CrdY2 As Integer) As TABELA_MOLDES_LNRow
            Dim rowTABELA_MOLDES_LNRow As TABELA_MOLDES_LNRow = CType(Me.NewRow,TABELA_MOLDES_LNRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, CodForma, Descricao, CrdX, CrdY, Diametro, CrdX2, CrdY2}
            If (Not (parentTABELA_MOLDES_CBRowByFK__TABELA_MO__Codig__7BFB3C20) Is Nothing) Then
                columnValuesArray(1) = parentTABELA_MOLDES_CBRowByFK__TABELA_MO__Codig__7BFB3C20(10)
            End If
            rowTABELA_MOLDES_LNRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTABELA_MOLDES_LNRow)
            Return rowTABELA_MOLDES_LNRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo_Auto(ByVal Codigo_Auto As Long) As TABELA_MOLDES_LNRow
            Return CType(Me.Rows.Find(New Object() {Codigo_Auto}),TABELA_MOLDES_LNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TABELA_MOLDES_LNDataTable = CType(MyBase.Clone,TABELA_MOLDES_LNDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TABELA_MOLDES_LNDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodigo_Auto = MyBase.Columns("Codigo_Auto")
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnCodForma = MyBase.Columns("CodForma")
            Me.columnDescricao = MyBase.Columns("Descricao")
            Me.columnCrdX = MyBase.Columns("CrdX")
            Me.columnCrdY = MyBase.Columns("CrdY")
            Me.columnDiametro = MyBase.Columns("Diametro")
            Me.columnCrdX2 = MyBase.Columns("CrdX2")
            Me.columnCrdY2 = MyBase.Columns("CrdY2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodigo_Auto = New Global.System.Data.DataColumn("Codigo_Auto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo_Auto)
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnCodForma = New Global.System.Data.DataColumn("CodForma", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodForma)
            Me.columnDescricao = New Global.System.Data.DataColumn("Descricao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescricao)
            Me.columnCrdX = New Global.System.Data.DataColumn("CrdX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrdX)
            Me.columnCrdY = New Global.System.Data.DataColumn("CrdY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrdY)
            Me.columnDiametro = New Global.System.Data.DataColumn("Diametro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiametro)
            Me.columnCrdX2 = New Global.System.Data.DataColumn("CrdX2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrdX2)
            Me.columnCrdY2 = New Global.System.Data.DataColumn("CrdY2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCrdY2)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo_Auto}, true))
            Me.columnCodigo_Auto.AutoIncrement = true
            Me.columnCodigo_Auto.AutoIncrementSeed = -1
            Me.columnCodigo_Auto.AutoIncrementStep = -1
            Me.columnCodigo_Auto.AllowDBNull = false
            Me.columnCodigo_Auto.ReadOnly = true
            Me.columnCodigo_Auto.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewTABELA_MOLDES_LNRow() As TABELA_MOLDES_LNRow
            Return CType(Me.NewRow,TABELA_MOLDES_LNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TABELA_MOLDES_LNRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TABELA_MOLDES_LNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TABELA_MOLDES_LNRowChangedEvent) Is Nothing) Then
                RaiseEvent TABELA_MOLDES_LNRowChanged(Me, New TABELA_MOLDES_LNRowChangeEvent(CType(e.Row,TABELA_MOLDES_LNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TABELA_MOLDES_LNRowChangingEvent) Is Nothing) Then
                RaiseEvent TABELA_MOLDES_LNRowChanging(Me, New TABELA_MOLDES_LNRowChangeEvent(CType(e.Row,TABELA_MOLDES_LNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TABELA_MOLDES_LNRowDeletedEvent) Is Nothing) Then
                RaiseEvent TABELA_MOLDES_LNRowDeleted(Me, New TABELA_MOLDES_LNRowChangeEvent(CType(e.Row,TABELA_MOLDES_LNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TABELA_MOLDES_LNRowDeletingEvent) Is Nothing) Then
                RaiseEvent TABELA_MOLDES_LNRowDeleting(Me, New TABELA_MOLDES_LNRowChangeEvent(CType(e.Row,TABELA_MOLDES_LNRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveTABELA_MOLDES_LNRow(ByVal row As TABELA_MOLDES_LNRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDEPARTAMENTOSRow(ByVal row As DEPARTAMENTOSRow)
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
            attribute2.FixedValue = "TABELA_MOLDES_LNDataTable"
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
    
    Partial Public Class CODIGOS_EXTERNOS_CLIENTE_CBRowChangeEvent
        Inherits Global.System.EventArgs
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As CODIGOS_EXTERNOS_CLIENTE_CBRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class CODIGOS_EXTERNOS_CLIENTE_LNRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CODIGOS_EXTERNOS_CLIENTE_LNRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As CODIGOS_EXTERNOS_CLIENTE_LNRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As CODIGOS_EXTERNOS_CLIENTE_LNRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class NEW_TRANSFORM_CBRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As NEW_TRANSFORM_CBRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As NEW_TRANSFORM_CBRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As NEW_TRANSFORM_CBRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class NEW_TRANSFORM_LNRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As NEW_TRANSFORM_LNRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As NEW_TRANSFORM_LNRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As NEW_TRANSFORM_LNRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Class RINCAO_VD_DOCUMENTORowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As RINCAO_VD_DOCUMENTORow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New(ByVal row As RINCAO_VD_DOCUMENTORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Row() As RINCAO_VD_DOCUMENTORow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
