' Defines the constructor and private fields of a strongly typed DataSet subclass that holds many
' named tables and the DataRelation objects linking them. Each table lives in its own field of a
' matching typed DataTable class, and each relation in its own DataRelation field. The constructor
' runs the base DataSet constructor and calls InitClass between BeginInit and EndInit. Only after
' InitClass does it subscribe SchemaChanged to the change events of the Tables and Relations
' collections. The class attributes let XmlSerializer get the schema from a shared method named
' GetTypedDataSetSchema and write the data under a root element named BrirobexDataset, and Option
' Strict Off permits implicit narrowing conversions and late binding in this file.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("BrirobexDataset"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Each table field below holds the instance of one typed table class, so code in the class
    ''' reaches a table through its field and its typed members rather than by a string lookup in
    ''' Tables. The constructor does not assign any of these fields directly, so each stays Nothing
    ''' until InitClass or another member of the class sets it.
    ''' </summary>
    Private tableCLIENTES As CLIENTESDataTable
    
    Private tableFORNECEDORES As FORNECEDORESDataTable
    
    Private tableGRUPOS_CLIENTES As GRUPOS_CLIENTESDataTable
    
    Private tableTIPO_MOEDA As TIPO_MOEDADataTable
    
    Private tableTIPO_RAPPEL As TIPO_RAPPELDataTable
    
    Private tableTIPOS_CLIENTE As TIPOS_CLIENTEDataTable
    
    Private tableTIPOS_DESCONTOS As TIPOS_DESCONTOSDataTable
    
    Private tableTIPOS_IVA As TIPOS_IVADataTable
    
    Private tableVIATURAS As VIATURASDataTable
    
    Private tableZONAS As ZONASDataTable
    
    Private tablePAISES As PAISESDataTable
    
    Private tableDEPARTAMENTOS As DEPARTAMENTOSDataTable
    
    Private tableFUNCIONARIOS As FUNCIONARIOSDataTable
    
    Private tableCOND_PAGAMENTO As COND_PAGAMENTODataTable
    
    ''' <summary>
    ''' The name ends in 2, but nothing here pairs this field with another; it is its own field of
    ''' its own typed class.
    ''' </summary>
    Private tableON_USERS2 As ON_USERS2DataTable
    
    Private tableARMAZENS As ARMAZENSDataTable
    
    Private tableCAVALETES As CAVALETESDataTable
    
    Private tableCORES As CORESDataTable
    
    Private tableUMEDIDA As UMEDIDADataTable
    
    Private tablePRODUTOS As PRODUTOSDataTable
    
    Private tableMODO_CALCULO As MODO_CALCULODataTable
    
    Private tableAGDIMENSIONAIS As AGDIMENSIONAISDataTable
    
    Private tableAGFORMAS As AGFORMASDataTable
    
    Private tableTRANSFORM_CB As TRANSFORM_CBDataTable
    
    Private tableTRANSFORM_LN As TRANSFORM_LNDataTable
    
    Private tableTIPOS_TRANSFORM As TIPOS_TRANSFORMDataTable
    
    Private tableCATEGORIAS As CATEGORIASDataTable
    
    Private tableABRVDOCS As ABRVDOCSDataTable
    
    Private tableLOTES_CB As LOTES_CBDataTable
    
    Private tableLOTES_LN As LOTES_LNDataTable
    
    ''' <summary>
    ''' Letter case differs between this field and the next, and between several others. Visual
    ''' Basic identifiers are case-insensitive, so two fields whose names differed only by case
    ''' could not both be declared here.
    ''' </summary>
    Private tableProduto_a_produzir As Produto_a_produzirDataTable
    
    Private tableProduto_Produzido As Produto_ProduzidoDataTable
    
    Private tableA_Produzir_Cliente As A_Produzir_ClienteDataTable
    
    Private tableProduzido_Cliente As Produzido_ClienteDataTable
    
    Private tableA_Produzir_Cliente_MAN As A_Produzir_Cliente_MANDataTable
    
    Private tableProduto_a_Produzir_MAN As Produto_a_Produzir_MANDataTable
    
    Private tableProduto_Produzido_MAN As Produto_Produzido_MANDataTable
    
    Private tableProduzido_Cliente_MAN As Produzido_Cliente_MANDataTable
    
    Private tableDELETEPASS As DELETEPASSDataTable
    
    Private tableCAPACIDADES_PROD As CAPACIDADES_PRODDataTable
    
    Private tableCONFIGURACOES As CONFIGURACOESDataTable
    
    Private tablePRODUTOS_FORNECEDORES As PRODUTOS_FORNECEDORESDataTable
    
    Private tableRECIBOS_CB As RECIBOS_CBDataTable
    
    Private tableRECIBOS_LN As RECIBOS_LNDataTable
    
    Private tableRECIBOS_FOR_LN As RECIBOS_FOR_LNDataTable
    
    Private tableRECIBOS_FOR_CB As RECIBOS_FOR_CBDataTable
    
    Private tableOBRAS As OBRASDataTable
    
    Private tablePRODUTOS_CLIENTES As PRODUTOS_CLIENTESDataTable
    
    Private tableMOLDES_CB As MOLDES_CBDataTable
    
    Private tableMOLDES_LN As MOLDES_LNDataTable
    
    Private tableDOCUMENTO_CB As DOCUMENTO_CBDataTable
    
    Private tableDOCUMENTO_LN As DOCUMENTO_LNDataTable
    
    Private tableDOCUMENTO_WORK_CB As DOCUMENTO_WORK_CBDataTable
    
    Private tableDOCUMENTO_WORK_LN As DOCUMENTO_WORK_LNDataTable
    
    Private tableDOCUMENTO_B As DOCUMENTO_BDataTable
    
    Private tableTIPOS_DOCUMENTOS As TIPOS_DOCUMENTOSDataTable
    
    Private tablePERFIL_VD_DOCUMENTO As PERFIL_VD_DOCUMENTODataTable
    
    ''' <summary>
    ''' DOCUMENTO_WORK_LN, DOCUMENTO_WORK_LN_2 and DOCUMENTO_WORK_LN_3 are three fields of three
    ''' distinct typed classes, so a change to one table's columns does not carry over to the
    ''' others.
    ''' </summary>
    Private tableDOCUMENTO_WORK_LN_2 As DOCUMENTO_WORK_LN_2DataTable
    
    Private tableDOCUMENTO_WORK_LN_3 As DOCUMENTO_WORK_LN_3DataTable
    
    Private tableTABELA_MOLDES_CB As TABELA_MOLDES_CBDataTable
    
    Private tableTABELA_MOLDES_LN As TABELA_MOLDES_LNDataTable
    
    Private tableSMSS As SMSSDataTable
    
    Private tableFABRICANTES_MAQUINAS As FABRICANTES_MAQUINASDataTable
    
    Private tableMAQUINAS As MAQUINASDataTable
    
    Private tableLINHA_MAQUINAS As LINHA_MAQUINASDataTable
    
    ''' <summary>
    ''' Declared exactly like every other table field, with a typed class of its own.
    ''' </summary>
    Private tableView_Maquinas As View_MaquinasDataTable
    
    Private tableOptimizacoes As OptimizacoesDataTable
    
    Private tableWaste As WasteDataTable
    
    Private tableSheetInfo As SheetInfoDataTable
    
    Private tableCut As CutDataTable
    
    Private tablePiece As PieceDataTable
    
    Private tableAGRAVAMENTOS_LINHA As AGRAVAMENTOS_LINHADataTable
    
    Private tableGRUPOS_TRABALHOS As GRUPOS_TRABALHOSDataTable
    
    Private tableEMPRESA As EMPRESADataTable
    
    ''' <summary>
    ''' EMPRESA and EMPRESA1 are separate fields with separate typed classes. Code written against
    ''' one of them does not compile against the other.
    ''' </summary>
    Private tableEMPRESA1 As EMPRESA1DataTable
    
    Private tableCONTAS_SNC As CONTAS_SNCDataTable
    
    Private tableTBPRECOS_CB As TBPRECOS_CBDataTable
    
    Private tableTBPRECOS_LN As TBPRECOS_LNDataTable
    
    Private tablePAGAMENTO_AUTO_FORN_CB As PAGAMENTO_AUTO_FORN_CBDataTable
    
    Private tablePAGAMENTO_AUTO_FORN_LN As PAGAMENTO_AUTO_FORN_LNDataTable
    
    Private tablePAGAMENTO_AUTO_CLI_CB As PAGAMENTO_AUTO_CLI_CBDataTable
    
    Private tablePAGAMENTO_AUTO_CLI_LN As PAGAMENTO_AUTO_CLI_LNDataTable
    
    Private tableLOTES_TEMP_CB As LOTES_TEMP_CBDataTable
    
    Private tableLOTES_TEMP_LN As LOTES_TEMP_LNDataTable
    
    Private tableSUB_MOLDES As SUB_MOLDESDataTable
    
    Private tableLotes_Tempera_CB As Lotes_Tempera_CBDataTable
    
    Private tableLotes_Tempera_LN As Lotes_Tempera_LNDataTable
    
    Private tableDOCFINAL_CB As DOCFINAL_CBDataTable
    
    Private tableDOCFINAL_LN As DOCFINAL_LNDataTable
    
    Private tableDESCONTOS_CLIENTES_WORKS As DESCONTOS_CLIENTES_WORKSDataTable
    
    Private tableModulos As ModulosDataTable
    
    Private tablePAGAMENTOS_COMISSOES_CB As PAGAMENTOS_COMISSOES_CBDataTable
    
    Private tablePAGAMENTOS_COMISSOES_LN As PAGAMENTOS_COMISSOES_LNDataTable
    
    Private tableISENCOES_IVA As ISENCOES_IVADataTable
    
    Private tableTIPOS_PRODUTOS As TIPOS_PRODUTOSDataTable
    
    Private tableTIPOS_DESPESAS As TIPOS_DESPESASDataTable
    
    Private tableSERIES_DOC As SERIES_DOCDataTable
    
    Private tableESTORCAMENTOS As ESTORCAMENTOSDataTable
    
    Private tableCONTACTOS As CONTACTOSDataTable
    
    Private tableBANCOS As BANCOSDataTable
    
    Private tableTALAO_DEPOSITO_CB As TALAO_DEPOSITO_CBDataTable
    
    Private tableTALAO_DEPOSITO_LN As TALAO_DEPOSITO_LNDataTable
    
    Private tableLETRAS_CB As LETRAS_CBDataTable
    
    Private tableLETRAS_LN As LETRAS_LNDataTable
    
    Private tableLETRAS_FOR_CB As LETRAS_FOR_CBDataTable
    
    Private tableLETRAS_FOR_LN As LETRAS_FOR_LNDataTable
    
    Private tableSTOCKLOTES As STOCKLOTESDataTable
    
    Private tableCENTROSCUSTOS As CENTROSCUSTOSDataTable
    
    Private tableCODIGOS_EXTERNOS_CLIENTE_CB As CODIGOS_EXTERNOS_CLIENTE_CBDataTable
    
    Private tableCODIGOS_EXTERNOS_CLIENTE_LN As CODIGOS_EXTERNOS_CLIENTE_LNDataTable
    
    Private tableRINCAO_VD_DOCUMENTO As RINCAO_VD_DOCUMENTODataTable
    
    ''' <summary>
    ''' NEW_TRANSFORM_CB and NEW_TRANSFORM_LN have typed classes separate from TRANSFORM_CB and
    ''' TRANSFORM_LN above, so the two sets are not interchangeable.
    ''' </summary>
    Private tableNEW_TRANSFORM_CB As NEW_TRANSFORM_CBDataTable
    
    Private tableNEW_TRANSFORM_LN As NEW_TRANSFORM_LNDataTable
    
    ''' <summary>
    ''' Each relation field below holds one DataRelation between two of the tables above. The names
    ''' keep their constraint-style suffixes, and members that refer to a relation must use its name
    ''' exactly as it stands.
    ''' </summary>
    Private relationFK__TIPO_MOEDA__Pais__014935CB As Global.System.Data.DataRelation
    
    Private relationFK__CAVALETES__Armaz__6E8B6712 As Global.System.Data.DataRelation
    
    Private relationFK__FUNCIONAR__Depar__38996AB5 As Global.System.Data.DataRelation
    
    Private relationFK__AGDIMENSI__Categ__21D600EE As Global.System.Data.DataRelation
    
    Private relationFK__TIPOS_TRA__Categ__46136164 As Global.System.Data.DataRelation
    
    Private relationFK_TRANSFORM_CB_TIPOS_TRANSFORM As Global.System.Data.DataRelation
    
    Private relationFK__TRANSFORM__MdCal__5EDF0F2E As Global.System.Data.DataRelation
    
    Private relationFK_TRANSFORM_LN_TRANSFORM_CB As Global.System.Data.DataRelation
    
    Private relationFK__LOTES_LN__Cod_Lo__03BB8E22 As Global.System.Data.DataRelation
    
    Private relationFK__RECIBOS_L__Codig__68336F3E As Global.System.Data.DataRelation
    
    ''' <summary>
    ''' This field and the one above share most of their name, but they are two distinct fields, so
    ''' each relation is its own DataRelation object.
    ''' </summary>
    Private relationFK__RECIBOS_L__Codig__68 As Global.System.Data.DataRelation
    
    Private relationFK__CLIENTES__Moeda__2F10007B As Global.System.Data.DataRelation
    
    Private relationFK__CLIENTES__Pagame__31EC6D26 As Global.System.Data.DataRelation
    
    Private relationFK__CLIENTES__Pais__2E1BDC42 As Global.System.Data.DataRelation
    
    Private relationFK__CLIENTES__Tipo_I__35BCFE0A As Global.System.Data.DataRelation
    
    Private relationFK__CLIENTES__Tipo_R__33D4B598 As Global.System.Data.DataRelation
    
    Private relationFK__MOLDES_LN__Codig__0DC4E6A0 As Global.System.Data.DataRelation
    
    Private relationFK__DOCUMENTO_LN_DOCUMENTO_CB As Global.System.Data.DataRelation
    
    Private relationFK_DOCUMENTO_LN_DOCUMENTO_WORK_CB As Global.System.Data.DataRelation
    
    Private relationFK__DOCUMENTO_W__Codwo__7C6F7215 As Global.System.Data.DataRelation
    
    Private relationFK_ORDEM_WOR_Codig_FT As Global.System.Data.DataRelation
    
    Private relationFK__DOCUMENTO_B_Codigo As Global.System.Data.DataRelation
    
    Private relationFK_DOCUMENTO_CB_TIPOS_DOCUMENTOS As Global.System.Data.DataRelation
    
    Private relationFK__PERFIL_VD__Codigo As Global.System.Data.DataRelation
    
    Private relationFK__DOCUMENTO_W__Cod As Global.System.Data.DataRelation
    
    ''' <summary>
    ''' The relation names ending in FT, FT2 and FT3 are three separate fields; nothing in the names
    ''' ties them to a particular table, so check where each is assigned before changing one.
    ''' </summary>
    Private relationFK_ORDEM_WOR_Codig_FT2 As Global.System.Data.DataRelation
    
    Private relationFK__DOCUMENTO_W__Cod3 As Global.System.Data.DataRelation
    
    Private relationFK_ORDEM_WOR_Codig_FT3 As Global.System.Data.DataRelation
    
    Private relationFK__CLIENTES__Zona_C__300424B4 As Global.System.Data.DataRelation
    
    Private relationFK__MAQUINAS__Codigo__2D487EF1 As Global.System.Data.DataRelation
    
    Private relationFK__LINHA_MAQ__Fabri__3024EB9C As Global.System.Data.DataRelation
    
    Private relationFK__LINHA_MAQ__Maqui__31190FD5 As Global.System.Data.DataRelation
    
    Private relationFK_Waste_SheetInfo As Global.System.Data.DataRelation
    
    Private relationFK_SheetInfo_Optimizacoes As Global.System.Data.DataRelation
    
    Private relationFK_Cut_SheetInfo As Global.System.Data.DataRelation
    
    Private relationFK__AGRAVAMEN__Codig__2295E654 As Global.System.Data.DataRelation
    
    Private relationFK_TBPRECOS_LN_TBPRECOS_CB As Global.System.Data.DataRelation
    
    Private relationFK__PRODUTOS__Armaze__74444068 As Global.System.Data.DataRelation
    
    Private relationFK__PRODUTOS__Catego__7167D3BD As Global.System.Data.DataRelation
    
    Private relationFK__PRODUTOS__Cavale__753864A1 As Global.System.Data.DataRelation
    
    Private relationFK__PRODUTOS__Cor__73501C2F As Global.System.Data.DataRelation
    
    Private relationFK__PRODUTOS__IVA__7814D14C As Global.System.Data.DataRelation
    
    Private relationFK__PRODUTOS__UM_Com__762C88DA As Global.System.Data.DataRelation
    
    Private relationFK__PRODUTOS__UM_Ven__7720AD13 As Global.System.Data.DataRelation
    
    Private relationFK__PRODUTOS__ModoCalculo__7720AD13 As Global.System.Data.DataRelation
    
    ''' <summary>
    ''' Unlike most relation fields, this name has no FK prefix; it is declared the same way as the
    ''' others.
    ''' </summary>
    Private relationPRODUTOS_CLIENTES_PRODUTOS As Global.System.Data.DataRelation
    
    Private relationFK__PAGAMENTO__Codig__1FB8AE52 As Global.System.Data.DataRelation
    
    Private relationFK__FORNECEDOR__Pais__3D5E1FD2 As Global.System.Data.DataRelation
    
    Private relationFK__FORNECEDO__Regim__403A8C7D As Global.System.Data.DataRelation
    
    Private relationFK__FORNECEDO__Pagam__3F466844 As Global.System.Data.DataRelation
    
    Private relationFK__FORNECEDO__Moeda__3E52440B As Global.System.Data.DataRelation
    
    Private relationFK__PAGAMENTO__Codig__7A72E661 As Global.System.Data.DataRelation
    
    Private relationFK__LOTES_TEMP_LN__Cod_Lo__03BB8E22 As Global.System.Data.DataRelation
    
    Private relationFK__TABELA_MO__Codig__7BFB3C20 As Global.System.Data.DataRelation
    
    Private relationFK__PRODUTOS___CodPr__190BB0C3 As Global.System.Data.DataRelation
    
    Private relationFK_Lotes_Tempera_LN_Lotes_Tempera_CB As Global.System.Data.DataRelation
    
    Private relationFK__DOCFINAL_LN_DOCUMENTO_CB As Global.System.Data.DataRelation
    
    Private relationFK_PAGAMENTOS_COMISSOES_LN_PAGAMENTOS_COMISSOES_CB As Global.System.Data.DataRelation
    
    Private relationFK_Piece_Optimizacoes As Global.System.Data.DataRelation
    
    Private relationTALAO_DEPOSITO_CB_TALAO_DEPOSITO_LN As Global.System.Data.DataRelation
    
    Private relationLETRAS_CB_LETRAS_LN As Global.System.Data.DataRelation
    
    Private relationLETRAS_FOR_CB_LETRAS_FOR_LN As Global.System.Data.DataRelation
    
    Private relationPRODUTOS_STOCKLOTES As Global.System.Data.DataRelation
    
    Private relationCODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN As Global.System.Data.DataRelation
    
    Private relationNEW_TRANSFORM_CB_NEW_TRANSFORM_LN As Global.System.Data.DataRelation
    
    ''' <summary>
    ''' Of the relation names, only this one pairs the TBPRECOS_CB table with NEW_TRANSFORM_CB.
    ''' </summary>
    Private relationTBPRECOS_CB_NEW_TRANSFORM_CB As Global.System.Data.DataRelation
    
    ''' <summary>
    ''' This field and the next two repeat earlier relation names with an extra trailing 1
    ''' (Codwo__7C6F7215, Cod and Cod3). Each is still a separate DataRelation field, so the earlier
    ''' and later ones can be set to different objects.
    ''' </summary>
    Private relationFK__DOCUMENTO_W__Codwo__7C6F72151 As Global.System.Data.DataRelation
    
    Private relationFK__DOCUMENTO_W__Cod1 As Global.System.Data.DataRelation
    
    Private relationFK__DOCUMENTO_W__Cod31 As Global.System.Data.DataRelation
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        ' The base DataSet constructor runs first, leaving the Tables and Relations collections
        ' empty before any table of this class is added.
        MyBase.New
        ' BeginInit comes from DataSet's ISupportInitialize implementation and marks the set as
        ' being initialized until the matching EndInit below. If InitClass throws, EndInit is
        ' never reached and the constructor fails.
        Me.BeginInit
        ' InitClass runs before any handler is attached. Any table or relation it adds to the
        ' collections therefore raises no call to SchemaChanged from these subscriptions.
        Me.InitClass
        ' One delegate is created and reused for both subscriptions, so the same delegate
        ' reference could detach the handler from both events.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' Tables.CollectionChanged fires with a CollectionChangeEventArgs whose Action is Add,
        ' Remove or Refresh. Adding or removing a table after construction therefore reaches
        ' SchemaChanged.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        ' The same handler also watches Relations. Adding or removing a relation after
        ' construction reaches SchemaChanged the same way a table change does.
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        ' EndInit closes the initialization that BeginInit opened. It comes after the handlers are
        ' attached, so from this point on SchemaChanged sees every later change to the Tables or
        ' Relations collection.
        Me.EndInit
    End Sub
    
End Class
