Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCLIENTES = CType(MyBase.Tables("CLIENTES"),CLIENTESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCLIENTES) Is Nothing) Then
                Me.tableCLIENTES.InitVars
            End If
        End If
        Me.tableFORNECEDORES = CType(MyBase.Tables("FORNECEDORES"),FORNECEDORESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFORNECEDORES) Is Nothing) Then
                Me.tableFORNECEDORES.InitVars
            End If
        End If
        Me.tableGRUPOS_CLIENTES = CType(MyBase.Tables("GRUPOS_CLIENTES"),GRUPOS_CLIENTESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGRUPOS_CLIENTES) Is Nothing) Then
                Me.tableGRUPOS_CLIENTES.InitVars
            End If
        End If
        Me.tableTIPO_MOEDA = CType(MyBase.Tables("TIPO_MOEDA"),TIPO_MOEDADataTable)
        If (initTable = true) Then
            If (Not (Me.tableTIPO_MOEDA) Is Nothing) Then
                Me.tableTIPO_MOEDA.InitVars
            End If
        End If
        Me.tableTIPO_RAPPEL = CType(MyBase.Tables("TIPO_RAPPEL"),TIPO_RAPPELDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTIPO_RAPPEL) Is Nothing) Then
                Me.tableTIPO_RAPPEL.InitVars
            End If
        End If
        Me.tableTIPOS_CLIENTE = CType(MyBase.Tables("TIPOS_CLIENTE"),TIPOS_CLIENTEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTIPOS_CLIENTE) Is Nothing) Then
                Me.tableTIPOS_CLIENTE.InitVars
            End If
        End If
        Me.tableTIPOS_DESCONTOS = CType(MyBase.Tables("TIPOS_DESCONTOS"),TIPOS_DESCONTOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTIPOS_DESCONTOS) Is Nothing) Then
                Me.tableTIPOS_DESCONTOS.InitVars
            End If
        End If
        Me.tableTIPOS_IVA = CType(MyBase.Tables("TIPOS_IVA"),TIPOS_IVADataTable)
        If (initTable = true) Then
            If (Not (Me.tableTIPOS_IVA) Is Nothing) Then
                Me.tableTIPOS_IVA.InitVars
            End If
        End If
        Me.tableVIATURAS = CType(MyBase.Tables("VIATURAS"),VIATURASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVIATURAS) Is Nothing) Then
                Me.tableVIATURAS.InitVars
            End If
        End If
        Me.tableZONAS = CType(MyBase.Tables("ZONAS"),ZONASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableZONAS) Is Nothing) Then
                Me.tableZONAS.InitVars
            End If
        End If
        Me.tablePAISES = CType(MyBase.Tables("PAISES"),PAISESDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePAISES) Is Nothing) Then
                Me.tablePAISES.InitVars
            End If
        End If
        Me.tableDEPARTAMENTOS = CType(MyBase.Tables("DEPARTAMENTOS"),DEPARTAMENTOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDEPARTAMENTOS) Is Nothing) Then
                Me.tableDEPARTAMENTOS.InitVars
            End If
        End If
        Me.tableFUNCIONARIOS = CType(MyBase.Tables("FUNCIONARIOS"),FUNCIONARIOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFUNCIONARIOS) Is Nothing) Then
                Me.tableFUNCIONARIOS.InitVars
            End If
        End If
        Me.tableCOND_PAGAMENTO = CType(MyBase.Tables("COND_PAGAMENTO"),COND_PAGAMENTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableCOND_PAGAMENTO) Is Nothing) Then
                Me.tableCOND_PAGAMENTO.InitVars
            End If
        End If
        Me.tableON_USERS2 = CType(MyBase.Tables("ON_USERS2"),ON_USERS2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableON_USERS2) Is Nothing) Then
                Me.tableON_USERS2.InitVars
            End If
        End If
        Me.tableARMAZENS = CType(MyBase.Tables("ARMAZENS"),ARMAZENSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableARMAZENS) Is Nothing) Then
                Me.tableARMAZENS.InitVars
            End If
        End If
        Me.tableCAVALETES = CType(MyBase.Tables("CAVALETES"),CAVALETESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCAVALETES) Is Nothing) Then
                Me.tableCAVALETES.InitVars
            End If
        End If
        Me.tableCORES = CType(MyBase.Tables("CORES"),CORESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCORES) Is Nothing) Then
                Me.tableCORES.InitVars
            End If
        End If
        Me.tableUMEDIDA = CType(MyBase.Tables("UMEDIDA"),UMEDIDADataTable)
        If (initTable = true) Then
            If (Not (Me.tableUMEDIDA) Is Nothing) Then
                Me.tableUMEDIDA.InitVars
            End If
        End If
        Me.tablePRODUTOS = CType(MyBase.Tables("PRODUTOS"),PRODUTOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePRODUTOS) Is Nothing) Then
                Me.tablePRODUTOS.InitVars
            End If
        End If
        Me.tableMODO_CALCULO = CType(MyBase.Tables("MODO_CALCULO"),MODO_CALCULODataTable)
        If (initTable = true) Then
            If (Not (Me.tableMODO_CALCULO) Is Nothing) Then
                Me.tableMODO_CALCULO.InitVars
            End If
        End If
        Me.tableAGDIMENSIONAIS = CType(MyBase.Tables("AGDIMENSIONAIS"),AGDIMENSIONAISDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAGDIMENSIONAIS) Is Nothing) Then
                Me.tableAGDIMENSIONAIS.InitVars
            End If
        End If
        Me.tableAGFORMAS = CType(MyBase.Tables("AGFORMAS"),AGFORMASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAGFORMAS) Is Nothing) Then
                Me.tableAGFORMAS.InitVars
            End If
        End If
        Me.tableTRANSFORM_CB = CType(MyBase.Tables("TRANSFORM_CB"),TRANSFORM_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTRANSFORM_CB) Is Nothing) Then
                Me.tableTRANSFORM_CB.InitVars
            End If
        End If
        Me.tableTRANSFORM_LN = CType(MyBase.Tables("TRANSFORM_LN"),TRANSFORM_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTRANSFORM_LN) Is Nothing) Then
                Me.tableTRANSFORM_LN.InitVars
            End If
        End If
        Me.tableTIPOS_TRANSFORM = CType(MyBase.Tables("TIPOS_TRANSFORM"),TIPOS_TRANSFORMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTIPOS_TRANSFORM) Is Nothing) Then
                Me.tableTIPOS_TRANSFORM.InitVars
            End If
        End If
        Me.tableCATEGORIAS = CType(MyBase.Tables("CATEGORIAS"),CATEGORIASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCATEGORIAS) Is Nothing) Then
                Me.tableCATEGORIAS.InitVars
            End If
        End If
        Me.tableABRVDOCS = CType(MyBase.Tables("ABRVDOCS"),ABRVDOCSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableABRVDOCS) Is Nothing) Then
                Me.tableABRVDOCS.InitVars
            End If
        End If
        Me.tableLOTES_CB = CType(MyBase.Tables("LOTES_CB"),LOTES_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLOTES_CB) Is Nothing) Then
                Me.tableLOTES_CB.InitVars
            End If
        End If
        Me.tableLOTES_LN = CType(MyBase.Tables("LOTES_LN"),LOTES_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLOTES_LN) Is Nothing) Then
                Me.tableLOTES_LN.InitVars
            End If
        End If
        Me.tableProduto_a_produzir = CType(MyBase.Tables("Produto_a_produzir"),Produto_a_produzirDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProduto_a_produzir) Is Nothing) Then
                Me.tableProduto_a_produzir.InitVars
            End If
        End If
        Me.tableProduto_Produzido = CType(MyBase.Tables("Produto_Produzido"),Produto_ProduzidoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProduto_Produzido) Is Nothing) Then
                Me.tableProduto_Produzido.InitVars
            End If
        End If
        Me.tableA_Produzir_Cliente = CType(MyBase.Tables("A_Produzir_Cliente"),A_Produzir_ClienteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableA_Produzir_Cliente) Is Nothing) Then
                Me.tableA_Produzir_Cliente.InitVars
            End If
        End If
        Me.tableProduzido_Cliente = CType(MyBase.Tables("Produzido_Cliente"),Produzido_ClienteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProduzido_Cliente) Is Nothing) Then
                Me.tableProduzido_Cliente.InitVars
            End If
        End If
        Me.tableA_Produzir_Cliente_MAN = CType(MyBase.Tables("A_Produzir_Cliente_MAN"),A_Produzir_Cliente_MANDataTable)
        If (initTable = true) Then
            If (Not (Me.tableA_Produzir_Cliente_MAN) Is Nothing) Then
                Me.tableA_Produzir_Cliente_MAN.InitVars
            End If
        End If
        Me.tableProduto_a_Produzir_MAN = CType(MyBase.Tables("Produto_a_Produzir_MAN"),Produto_a_Produzir_MANDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProduto_a_Produzir_MAN) Is Nothing) Then
                Me.tableProduto_a_Produzir_MAN.InitVars
            End If
        End If
        Me.tableProduto_Produzido_MAN = CType(MyBase.Tables("Produto_Produzido_MAN"),Produto_Produzido_MANDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProduto_Produzido_MAN) Is Nothing) Then
                Me.tableProduto_Produzido_MAN.InitVars
            End If
        End If
        Me.tableProduzido_Cliente_MAN = CType(MyBase.Tables("Produzido_Cliente_MAN"),Produzido_Cliente_MANDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProduzido_Cliente_MAN) Is Nothing) Then
                Me.tableProduzido_Cliente_MAN.InitVars
            End If
        End If
        Me.tableDELETEPASS = CType(MyBase.Tables("DELETEPASS"),DELETEPASSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDELETEPASS) Is Nothing) Then
                Me.tableDELETEPASS.InitVars
            End If
        End If
        Me.tableCAPACIDADES_PROD = CType(MyBase.Tables("CAPACIDADES_PROD"),CAPACIDADES_PRODDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCAPACIDADES_PROD) Is Nothing) Then
                Me.tableCAPACIDADES_PROD.InitVars
            End If
        End If
        Me.tableCONFIGURACOES = CType(MyBase.Tables("CONFIGURACOES"),CONFIGURACOESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCONFIGURACOES) Is Nothing) Then
                Me.tableCONFIGURACOES.InitVars
            End If
        End If
        Me.tablePRODUTOS_FORNECEDORES = CType(MyBase.Tables("PRODUTOS_FORNECEDORES"),PRODUTOS_FORNECEDORESDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePRODUTOS_FORNECEDORES) Is Nothing) Then
                Me.tablePRODUTOS_FORNECEDORES.InitVars
            End If
        End If
        Me.tableRECIBOS_CB = CType(MyBase.Tables("RECIBOS_CB"),RECIBOS_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRECIBOS_CB) Is Nothing) Then
                Me.tableRECIBOS_CB.InitVars
            End If
        End If
        Me.tableRECIBOS_LN = CType(MyBase.Tables("RECIBOS_LN"),RECIBOS_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRECIBOS_LN) Is Nothing) Then
                Me.tableRECIBOS_LN.InitVars
            End If
        End If
        Me.tableRECIBOS_FOR_LN = CType(MyBase.Tables("RECIBOS_FOR_LN"),RECIBOS_FOR_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRECIBOS_FOR_LN) Is Nothing) Then
                Me.tableRECIBOS_FOR_LN.InitVars
            End If
        End If
        Me.tableRECIBOS_FOR_CB = CType(MyBase.Tables("RECIBOS_FOR_CB"),RECIBOS_FOR_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRECIBOS_FOR_CB) Is Nothing) Then
                Me.tableRECIBOS_FOR_CB.InitVars
            End If
        End If
        Me.tableOBRAS = CType(MyBase.Tables("OBRAS"),OBRASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOBRAS) Is Nothing) Then
                Me.tableOBRAS.InitVars
            End If
        End If
        Me.tablePRODUTOS_CLIENTES = CType(MyBase.Tables("PRODUTOS_CLIENTES"),PRODUTOS_CLIENTESDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePRODUTOS_CLIENTES) Is Nothing) Then
                Me.tablePRODUTOS_CLIENTES.InitVars
            End If
        End If
        Me.tableMOLDES_CB = CType(MyBase.Tables("MOLDES_CB"),MOLDES_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMOLDES_CB) Is Nothing) Then
                Me.tableMOLDES_CB.InitVars
            End If
        End If
        Me.tableMOLDES_LN = CType(MyBase.Tables("MOLDES_LN"),MOLDES_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMOLDES_LN) Is Nothing) Then
                Me.tableMOLDES_LN.InitVars
            End If
        End If
        Me.tableDOCUMENTO_CB = CType(MyBase.Tables("DOCUMENTO_CB"),DOCUMENTO_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCUMENTO_CB) Is Nothing) Then
                Me.tableDOCUMENTO_CB.InitVars
            End If
        End If
        Me.tableDOCUMENTO_LN = CType(MyBase.Tables("DOCUMENTO_LN"),DOCUMENTO_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCUMENTO_LN) Is Nothing) Then
                Me.tableDOCUMENTO_LN.InitVars
            End If
        End If
        Me.tableDOCUMENTO_WORK_CB = CType(MyBase.Tables("DOCUMENTO_WORK_CB"),DOCUMENTO_WORK_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCUMENTO_WORK_CB) Is Nothing) Then
                Me.tableDOCUMENTO_WORK_CB.InitVars
            End If
        End If
        Me.tableDOCUMENTO_WORK_LN = CType(MyBase.Tables("DOCUMENTO_WORK_LN"),DOCUMENTO_WORK_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCUMENTO_WORK_LN) Is Nothing) Then
                Me.tableDOCUMENTO_WORK_LN.InitVars
            End If
        End If
        Me.tableDOCUMENTO_B = CType(MyBase.Tables("DOCUMENTO_B"),DOCUMENTO_BDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCUMENTO_B) Is Nothing) Then
                Me.tableDOCUMENTO_B.InitVars
            End If
        End If
        Me.tableTIPOS_DOCUMENTOS = CType(MyBase.Tables("TIPOS_DOCUMENTOS"),TIPOS_DOCUMENTOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTIPOS_DOCUMENTOS) Is Nothing) Then
                Me.tableTIPOS_DOCUMENTOS.InitVars
            End If
        End If
        Me.tablePERFIL_VD_DOCUMENTO = CType(MyBase.Tables("PERFIL_VD_DOCUMENTO"),PERFIL_VD_DOCUMENTODataTable)
        If (initTable = true) Then
            If (Not (Me.tablePERFIL_VD_DOCUMENTO) Is Nothing) Then
                Me.tablePERFIL_VD_DOCUMENTO.InitVars
            End If
        End If
        Me.tableDOCUMENTO_WORK_LN_2 = CType(MyBase.Tables("DOCUMENTO_WORK_LN_2"),DOCUMENTO_WORK_LN_2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCUMENTO_WORK_LN_2) Is Nothing) Then
                Me.tableDOCUMENTO_WORK_LN_2.InitVars
            End If
        End If
        Me.tableDOCUMENTO_WORK_LN_3 = CType(MyBase.Tables("DOCUMENTO_WORK_LN_3"),DOCUMENTO_WORK_LN_3DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCUMENTO_WORK_LN_3) Is Nothing) Then
                Me.tableDOCUMENTO_WORK_LN_3.InitVars
            End If
        End If
        Me.tableTABELA_MOLDES_CB = CType(MyBase.Tables("TABELA_MOLDES_CB"),TABELA_MOLDES_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTABELA_MOLDES_CB) Is Nothing) Then
                Me.tableTABELA_MOLDES_CB.InitVars
            End If
        End If
        Me.tableTABELA_MOLDES_LN = CType(MyBase.Tables("TABELA_MOLDES_LN"),TABELA_MOLDES_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTABELA_MOLDES_LN) Is Nothing) Then
                Me.tableTABELA_MOLDES_LN.InitVars
            End If
        End If
        Me.tableSMSS = CType(MyBase.Tables("SMSS"),SMSSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSMSS) Is Nothing) Then
                Me.tableSMSS.InitVars
            End If
        End If
        Me.tableFABRICANTES_MAQUINAS = CType(MyBase.Tables("FABRICANTES_MAQUINAS"),FABRICANTES_MAQUINASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFABRICANTES_MAQUINAS) Is Nothing) Then
                Me.tableFABRICANTES_MAQUINAS.InitVars
            End If
        End If
        Me.tableMAQUINAS = CType(MyBase.Tables("MAQUINAS"),MAQUINASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMAQUINAS) Is Nothing) Then
                Me.tableMAQUINAS.InitVars
            End If
        End If
        Me.tableLINHA_MAQUINAS = CType(MyBase.Tables("LINHA_MAQUINAS"),LINHA_MAQUINASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLINHA_MAQUINAS) Is Nothing) Then
                Me.tableLINHA_MAQUINAS.InitVars
            End If
        End If
        Me.tableView_Maquinas = CType(MyBase.Tables("View_Maquinas"),View_MaquinasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableView_Maquinas) Is Nothing) Then
                Me.tableView_Maquinas.InitVars
            End If
        End If
        Me.tableOptimizacoes = CType(MyBase.Tables("Optimizacoes"),OptimizacoesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOptimizacoes) Is Nothing) Then
                Me.tableOptimizacoes.InitVars
            End If
        End If
        Me.tableWaste = CType(MyBase.Tables("Waste"),WasteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWaste) Is Nothing) Then
                Me.tableWaste.InitVars
            End If
        End If
        Me.tableSheetInfo = CType(MyBase.Tables("SheetInfo"),SheetInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSheetInfo) Is Nothing) Then
                Me.tableSheetInfo.InitVars
            End If
        End If
        Me.tableCut = CType(MyBase.Tables("Cut"),CutDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCut) Is Nothing) Then
                Me.tableCut.InitVars
            End If
        End If
        Me.tablePiece = CType(MyBase.Tables("Piece"),PieceDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePiece) Is Nothing) Then
                Me.tablePiece.InitVars
            End If
        End If
        Me.tableAGRAVAMENTOS_LINHA = CType(MyBase.Tables("AGRAVAMENTOS_LINHA"),AGRAVAMENTOS_LINHADataTable)
        If (initTable = true) Then
            If (Not (Me.tableAGRAVAMENTOS_LINHA) Is Nothing) Then
                Me.tableAGRAVAMENTOS_LINHA.InitVars
            End If
        End If
        Me.tableGRUPOS_TRABALHOS = CType(MyBase.Tables("GRUPOS_TRABALHOS"),GRUPOS_TRABALHOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGRUPOS_TRABALHOS) Is Nothing) Then
                Me.tableGRUPOS_TRABALHOS.InitVars
            End If
        End If
        Me.tableEMPRESA = CType(MyBase.Tables("EMPRESA"),EMPRESADataTable)
        If (initTable = true) Then
            If (Not (Me.tableEMPRESA) Is Nothing) Then
                Me.tableEMPRESA.InitVars
            End If
        End If
        Me.tableEMPRESA1 = CType(MyBase.Tables("EMPRESA1"),EMPRESA1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableEMPRESA1) Is Nothing) Then
                Me.tableEMPRESA1.InitVars
            End If
        End If
        Me.tableCONTAS_SNC = CType(MyBase.Tables("CONTAS_SNC"),CONTAS_SNCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCONTAS_SNC) Is Nothing) Then
                Me.tableCONTAS_SNC.InitVars
            End If
        End If
        Me.tableTBPRECOS_CB = CType(MyBase.Tables("TBPRECOS_CB"),TBPRECOS_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTBPRECOS_CB) Is Nothing) Then
                Me.tableTBPRECOS_CB.InitVars
            End If
        End If
        Me.tableTBPRECOS_LN = CType(MyBase.Tables("TBPRECOS_LN"),TBPRECOS_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTBPRECOS_LN) Is Nothing) Then
                Me.tableTBPRECOS_LN.InitVars
            End If
        End If
        Me.tablePAGAMENTO_AUTO_FORN_CB = CType(MyBase.Tables("PAGAMENTO_AUTO_FORN_CB"),PAGAMENTO_AUTO_FORN_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePAGAMENTO_AUTO_FORN_CB) Is Nothing) Then
                Me.tablePAGAMENTO_AUTO_FORN_CB.InitVars
            End If
        End If
        Me.tablePAGAMENTO_AUTO_FORN_LN = CType(MyBase.Tables("PAGAMENTO_AUTO_FORN_LN"),PAGAMENTO_AUTO_FORN_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePAGAMENTO_AUTO_FORN_LN) Is Nothing) Then
                Me.tablePAGAMENTO_AUTO_FORN_LN.InitVars
            End If
        End If
        Me.tablePAGAMENTO_AUTO_CLI_CB = CType(MyBase.Tables("PAGAMENTO_AUTO_CLI_CB"),PAGAMENTO_AUTO_CLI_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePAGAMENTO_AUTO_CLI_CB) Is Nothing) Then
                Me.tablePAGAMENTO_AUTO_CLI_CB.InitVars
            End If
        End If
        Me.tablePAGAMENTO_AUTO_CLI_LN = CType(MyBase.Tables("PAGAMENTO_AUTO_CLI_LN"),PAGAMENTO_AUTO_CLI_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePAGAMENTO_AUTO_CLI_LN) Is Nothing) Then
                Me.tablePAGAMENTO_AUTO_CLI_LN.InitVars
            End If
        End If
        Me.tableLOTES_TEMP_CB = CType(MyBase.Tables("LOTES_TEMP_CB"),LOTES_TEMP_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLOTES_TEMP_CB) Is Nothing) Then
                Me.tableLOTES_TEMP_CB.InitVars
            End If
        End If
        Me.tableLOTES_TEMP_LN = CType(MyBase.Tables("LOTES_TEMP_LN"),LOTES_TEMP_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLOTES_TEMP_LN) Is Nothing) Then
                Me.tableLOTES_TEMP_LN.InitVars
            End If
        End If
        Me.tableSUB_MOLDES = CType(MyBase.Tables("SUB_MOLDES"),SUB_MOLDESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSUB_MOLDES) Is Nothing) Then
                Me.tableSUB_MOLDES.InitVars
            End If
        End If
        Me.tableLotes_Tempera_CB = CType(MyBase.Tables("Lotes_Tempera_CB"),Lotes_Tempera_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLotes_Tempera_CB) Is Nothing) Then
                Me.tableLotes_Tempera_CB.InitVars
            End If
        End If
        Me.tableLotes_Tempera_LN = CType(MyBase.Tables("Lotes_Tempera_LN"),Lotes_Tempera_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLotes_Tempera_LN) Is Nothing) Then
                Me.tableLotes_Tempera_LN.InitVars
            End If
        End If
        Me.tableDOCFINAL_CB = CType(MyBase.Tables("DOCFINAL_CB"),DOCFINAL_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCFINAL_CB) Is Nothing) Then
                Me.tableDOCFINAL_CB.InitVars
            End If
        End If
        Me.tableDOCFINAL_LN = CType(MyBase.Tables("DOCFINAL_LN"),DOCFINAL_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDOCFINAL_LN) Is Nothing) Then
                Me.tableDOCFINAL_LN.InitVars
            End If
        End If
        Me.tableDESCONTOS_CLIENTES_WORKS = CType(MyBase.Tables("DESCONTOS_CLIENTES_WORKS"),DESCONTOS_CLIENTES_WORKSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDESCONTOS_CLIENTES_WORKS) Is Nothing) Then
                Me.tableDESCONTOS_CLIENTES_WORKS.InitVars
            End If
        End If
        Me.tableModulos = CType(MyBase.Tables("Modulos"),ModulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableModulos) Is Nothing) Then
                Me.tableModulos.InitVars
            End If
        End If
        Me.tablePAGAMENTOS_COMISSOES_CB = CType(MyBase.Tables("PAGAMENTOS_COMISSOES_CB"),PAGAMENTOS_COMISSOES_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePAGAMENTOS_COMISSOES_CB) Is Nothing) Then
                Me.tablePAGAMENTOS_COMISSOES_CB.InitVars
            End If
        End If
        Me.tablePAGAMENTOS_COMISSOES_LN = CType(MyBase.Tables("PAGAMENTOS_COMISSOES_LN"),PAGAMENTOS_COMISSOES_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePAGAMENTOS_COMISSOES_LN) Is Nothing) Then
                Me.tablePAGAMENTOS_COMISSOES_LN.InitVars
            End If
        End If
        Me.tableISENCOES_IVA = CType(MyBase.Tables("ISENCOES_IVA"),ISENCOES_IVADataTable)
        If (initTable = true) Then
            If (Not (Me.tableISENCOES_IVA) Is Nothing) Then
                Me.tableISENCOES_IVA.InitVars
            End If
        End If
        Me.tableTIPOS_PRODUTOS = CType(MyBase.Tables("TIPOS_PRODUTOS"),TIPOS_PRODUTOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTIPOS_PRODUTOS) Is Nothing) Then
                Me.tableTIPOS_PRODUTOS.InitVars
            End If
        End If
        Me.tableTIPOS_DESPESAS = CType(MyBase.Tables("TIPOS_DESPESAS"),TIPOS_DESPESASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTIPOS_DESPESAS) Is Nothing) Then
                Me.tableTIPOS_DESPESAS.InitVars
            End If
        End If
        Me.tableSERIES_DOC = CType(MyBase.Tables("SERIES_DOC"),SERIES_DOCDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSERIES_DOC) Is Nothing) Then
                Me.tableSERIES_DOC.InitVars
            End If
        End If
        Me.tableESTORCAMENTOS = CType(MyBase.Tables("ESTORCAMENTOS"),ESTORCAMENTOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableESTORCAMENTOS) Is Nothing) Then
                Me.tableESTORCAMENTOS.InitVars
            End If
        End If
        Me.tableCONTACTOS = CType(MyBase.Tables("CONTACTOS"),CONTACTOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCONTACTOS) Is Nothing) Then
                Me.tableCONTACTOS.InitVars
            End If
        End If
        Me.tableBANCOS = CType(MyBase.Tables("BANCOS"),BANCOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBANCOS) Is Nothing) Then
                Me.tableBANCOS.InitVars
            End If
        End If
        Me.tableTALAO_DEPOSITO_CB = CType(MyBase.Tables("TALAO_DEPOSITO_CB"),TALAO_DEPOSITO_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTALAO_DEPOSITO_CB) Is Nothing) Then
                Me.tableTALAO_DEPOSITO_CB.InitVars
            End If
        End If
        Me.tableTALAO_DEPOSITO_LN = CType(MyBase.Tables("TALAO_DEPOSITO_LN"),TALAO_DEPOSITO_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTALAO_DEPOSITO_LN) Is Nothing) Then
                Me.tableTALAO_DEPOSITO_LN.InitVars
            End If
        End If
        Me.tableLETRAS_CB = CType(MyBase.Tables("LETRAS_CB"),LETRAS_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLETRAS_CB) Is Nothing) Then
                Me.tableLETRAS_CB.InitVars
            End If
        End If
        Me.tableLETRAS_LN = CType(MyBase.Tables("LETRAS_LN"),LETRAS_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLETRAS_LN) Is Nothing) Then
                Me.tableLETRAS_LN.InitVars
            End If
        End If
        Me.tableLETRAS_FOR_CB = CType(MyBase.Tables("LETRAS_FOR_CB"),LETRAS_FOR_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLETRAS_FOR_CB) Is Nothing) Then
                Me.tableLETRAS_FOR_CB.InitVars
            End If
        End If
        Me.tableLETRAS_FOR_LN = CType(MyBase.Tables("LETRAS_FOR_LN"),LETRAS_FOR_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLETRAS_FOR_LN) Is Nothing) Then
                Me.tableLETRAS_FOR_LN.InitVars
            End If
        End If
        Me.tableSTOCKLOTES = CType(MyBase.Tables("STOCKLOTES"),STOCKLOTESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSTOCKLOTES) Is Nothing) Then
                Me.tableSTOCKLOTES.InitVars
            End If
        End If
        Me.tableCENTROSCUSTOS = CType(MyBase.Tables("CENTROSCUSTOS"),CENTROSCUSTOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCENTROSCUSTOS) Is Nothing) Then
                Me.tableCENTROSCUSTOS.InitVars
            End If
        End If
        Me.tableCODIGOS_EXTERNOS_CLIENTE_CB = CType(MyBase.Tables("CODIGOS_EXTERNOS_CLIENTE_CB"),CODIGOS_EXTERNOS_CLIENTE_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCODIGOS_EXTERNOS_CLIENTE_CB) Is Nothing) Then
                Me.tableCODIGOS_EXTERNOS_CLIENTE_CB.InitVars
            End If
        End If
        Me.tableCODIGOS_EXTERNOS_CLIENTE_LN = CType(MyBase.Tables("CODIGOS_EXTERNOS_CLIENTE_LN"),CODIGOS_EXTERNOS_CLIENTE_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCODIGOS_EXTERNOS_CLIENTE_LN) Is Nothing) Then
                Me.tableCODIGOS_EXTERNOS_CLIENTE_LN.InitVars
            End If
        End If
        Me.tableRINCAO_VD_DOCUMENTO = CType(MyBase.Tables("RINCAO_VD_DOCUMENTO"),RINCAO_VD_DOCUMENTODataTable)
        If (initTable = true) Then
            If (Not (Me.tableRINCAO_VD_DOCUMENTO) Is Nothing) Then
                Me.tableRINCAO_VD_DOCUMENTO.InitVars
            End If
        End If
        Me.tableNEW_TRANSFORM_CB = CType(MyBase.Tables("NEW_TRANSFORM_CB"),NEW_TRANSFORM_CBDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNEW_TRANSFORM_CB) Is Nothing) Then
                Me.tableNEW_TRANSFORM_CB.InitVars
            End If
        End If
        Me.tableNEW_TRANSFORM_LN = CType(MyBase.Tables("NEW_TRANSFORM_LN"),NEW_TRANSFORM_LNDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNEW_TRANSFORM_LN) Is Nothing) Then
                Me.tableNEW_TRANSFORM_LN.InitVars
            End If
        End If
        Me.relationFK__TIPO_MOEDA__Pais__014935CB = Me.Relations("FK__TIPO_MOEDA__Pais__014935CB")
        Me.relationFK__CAVALETES__Armaz__6E8B6712 = Me.Relations("FK__CAVALETES__Armaz__6E8B6712")
        Me.relationFK__FUNCIONAR__Depar__38996AB5 = Me.Relations("FK__FUNCIONAR__Depar__38996AB5")
        Me.relationFK__AGDIMENSI__Categ__21D600EE = Me.Relations("FK__AGDIMENSI__Categ__21D600EE")
        Me.relationFK__TIPOS_TRA__Categ__46136164 = Me.Relations("FK__TIPOS_TRA__Categ__46136164")
        Me.relationFK_TRANSFORM_CB_TIPOS_TRANSFORM = Me.Relations("FK_TRANSFORM_CB_TIPOS_TRANSFORM")
        Me.relationFK__TRANSFORM__MdCal__5EDF0F2E = Me.Relations("FK__TRANSFORM__MdCal__5EDF0F2E")
        Me.relationFK_TRANSFORM_LN_TRANSFORM_CB = Me.Relations("FK_TRANSFORM_LN_TRANSFORM_CB")
        Me.relationFK__LOTES_LN__Cod_Lo__03BB8E22 = Me.Relations("FK__LOTES_LN__Cod_Lo__03BB8E22")
        Me.relationFK__RECIBOS_L__Codig__68336F3E = Me.Relations("FK__RECIBOS_L__Codig__68336F3E")
        Me.relationFK__RECIBOS_L__Codig__68 = Me.Relations("FK__RECIBOS_L__Codig__68")
        Me.relationFK__CLIENTES__Moeda__2F10007B = Me.Relations("FK__CLIENTES__Moeda__2F10007B")
        Me.relationFK__CLIENTES__Pagame__31EC6D26 = Me.Relations("FK__CLIENTES__Pagame__31EC6D26")
        Me.relationFK__CLIENTES__Pais__2E1BDC42 = Me.Relations("FK__CLIENTES__Pais__2E1BDC42")
        Me.relationFK__CLIENTES__Tipo_I__35BCFE0A = Me.Relations("FK__CLIENTES__Tipo_I__35BCFE0A")
        Me.relationFK__CLIENTES__Tipo_R__33D4B598 = Me.Relations("FK__CLIENTES__Tipo_R__33D4B598")
        Me.relationFK__MOLDES_LN__Codig__0DC4E6A0 = Me.Relations("FK__MOLDES_LN__Codig__0DC4E6A0")
        Me.relationFK__DOCUMENTO_LN_DOCUMENTO_CB = Me.Relations("FK__DOCUMENTO_LN_DOCUMENTO_CB")
        Me.relationFK_DOCUMENTO_LN_DOCUMENTO_WORK_CB = Me.Relations("FK_DOCUMENTO_LN_DOCUMENTO_WORK_CB")
        Me.relationFK__DOCUMENTO_W__Codwo__7C6F7215 = Me.Relations("FK__DOCUMENTO_W__Codwo__7C6F7215")
        Me.relationFK_ORDEM_WOR_Codig_FT = Me.Relations("FK_ORDEM_WOR_Codig_FT")
        Me.relationFK__DOCUMENTO_B_Codigo = Me.Relations("FK__DOCUMENTO_B_Codigo")
        Me.relationFK_DOCUMENTO_CB_TIPOS_DOCUMENTOS = Me.Relations("FK_DOCUMENTO_CB_TIPOS_DOCUMENTOS")
        Me.relationFK__PERFIL_VD__Codigo = Me.Relations("FK__PERFIL_VD__Codigo")
        Me.relationFK__DOCUMENTO_W__Cod = Me.Relations("FK__DOCUMENTO_W__Cod")
        Me.relationFK_ORDEM_WOR_Codig_FT2 = Me.Relations("FK_ORDEM_WOR_Codig_FT2")
        Me.relationFK__DOCUMENTO_W__Cod3 = Me.Relations("FK__DOCUMENTO_W__Cod3")
        Me.relationFK_ORDEM_WOR_Codig_FT3 = Me.Relations("FK_ORDEM_WOR_Codig_FT3")
        Me.relationFK__CLIENTES__Zona_C__300424B4 = Me.Relations("FK__CLIENTES__Zona_C__300424B4")
        Me.relationFK__MAQUINAS__Codigo__2D487EF1 = Me.Relations("FK__MAQUINAS__Codigo__2D487EF1")
        Me.relationFK__LINHA_MAQ__Fabri__3024EB9C = Me.Relations("FK__LINHA_MAQ__Fabri__3024EB9C")
        Me.relationFK__LINHA_MAQ__Maqui__31190FD5 = Me.Relations("FK__LINHA_MAQ__Maqui__31190FD5")
        Me.relationFK_Waste_SheetInfo = Me.Relations("FK_Waste_SheetInfo")
        Me.relationFK_SheetInfo_Optimizacoes = Me.Relations("FK_SheetInfo_Optimizacoes")
        Me.relationFK_Cut_SheetInfo = Me.Relations("FK_Cut_SheetInfo")
        Me.relationFK__AGRAVAMEN__Codig__2295E654 = Me.Relations("FK__AGRAVAMEN__Codig__2295E654")
        Me.relationFK_TBPRECOS_LN_TBPRECOS_CB = Me.Relations("FK_TBPRECOS_LN_TBPRECOS_CB")
        Me.relationFK__PRODUTOS__Armaze__74444068 = Me.Relations("FK__PRODUTOS__Armaze__74444068")
        Me.relationFK__PRODUTOS__Catego__7167D3BD = Me.Relations("FK__PRODUTOS__Catego__7167D3BD")
        Me.relationFK__PRODUTOS__Cavale__753864A1 = Me.Relations("FK__PRODUTOS__Cavale__753864A1")
        Me.relationFK__PRODUTOS__Cor__73501C2F = Me.Relations("FK__PRODUTOS__Cor__73501C2F")
        Me.relationFK__PRODUTOS__IVA__7814D14C = Me.Relations("FK__PRODUTOS__IVA__7814D14C")
        Me.relationFK__PRODUTOS__UM_Com__762C88DA = Me.Relations("FK__PRODUTOS__UM_Com__762C88DA")
        Me.relationFK__PRODUTOS__UM_Ven__7720AD13 = Me.Relations("FK__PRODUTOS__UM_Ven__7720AD13")
        Me.relationFK__PRODUTOS__ModoCalculo__7720AD13 = Me.Relations("FK__PRODUTOS__ModoCalculo__7720AD13")
        Me.relationPRODUTOS_CLIENTES_PRODUTOS = Me.Relations("PRODUTOS_CLIENTES_PRODUTOS")
        Me.relationFK__PAGAMENTO__Codig__1FB8AE52 = Me.Relations("FK__PAGAMENTO__Codig__1FB8AE52")
        Me.relationFK__FORNECEDOR__Pais__3D5E1FD2 = Me.Relations("FK__FORNECEDOR__Pais__3D5E1FD2")
        Me.relationFK__FORNECEDO__Regim__403A8C7D = Me.Relations("FK__FORNECEDO__Regim__403A8C7D")
        Me.relationFK__FORNECEDO__Pagam__3F466844 = Me.Relations("FK__FORNECEDO__Pagam__3F466844")
        Me.relationFK__FORNECEDO__Moeda__3E52440B = Me.Relations("FK__FORNECEDO__Moeda__3E52440B")
        Me.relationFK__PAGAMENTO__Codig__7A72E661 = Me.Relations("FK__PAGAMENTO__Codig__7A72E661")
        Me.relationFK__LOTES_TEMP_LN__Cod_Lo__03BB8E22 = Me.Relations("FK__LOTES_TEMP_LN__Cod_Lo__03BB8E22")
        Me.relationFK__TABELA_MO__Codig__7BFB3C20 = Me.Relations("FK__TABELA_MO__Codig__7BFB3C20")
        Me.relationFK__PRODUTOS___CodPr__190BB0C3 = Me.Relations("FK__PRODUTOS___CodPr__190BB0C3")
        Me.relationFK_Lotes_Tempera_LN_Lotes_Tempera_CB = Me.Relations("FK_Lotes_Tempera_LN_Lotes_Tempera_CB")
        Me.relationFK__DOCFINAL_LN_DOCUMENTO_CB = Me.Relations("FK__DOCFINAL_LN_DOCUMENTO_CB")
        Me.relationFK_PAGAMENTOS_COMISSOES_LN_PAGAMENTOS_COMISSOES_CB = Me.Relations("FK_PAGAMENTOS_COMISSOES_LN_PAGAMENTOS_COMISSOES_CB")
        Me.relationFK_Piece_Optimizacoes = Me.Relations("FK_Piece_Optimizacoes")
        Me.relationTALAO_DEPOSITO_CB_TALAO_DEPOSITO_LN = Me.Relations("TALAO_DEPOSITO_CB_TALAO_DEPOSITO_LN")
        Me.relationLETRAS_CB_LETRAS_LN = Me.Relations("LETRAS_CB_LETRAS_LN")
        Me.relationLETRAS_FOR_CB_LETRAS_FOR_LN = Me.Relations("LETRAS_FOR_CB_LETRAS_FOR_LN")
        Me.relationPRODUTOS_STOCKLOTES = Me.Relations("PRODUTOS_STOCKLOTES")
        Me.relationCODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN = Me.Relations("CODIGOS_EXTERNOS_CLIENTE_CB_CODIGOS_EXTERNOS_CLIENTE_LN")
        Me.relationNEW_TRANSFORM_CB_NEW_TRANSFORM_LN = Me.Relations("NEW_TRANSFORM_CB_NEW_TRANSFORM_LN")
        Me.relationTBPRECOS_CB_NEW_TRANSFORM_CB = Me.Relations("TBPRECOS_CB_NEW_TRANSFORM_CB")
        Me.relationFK__DOCUMENTO_W__Codwo__7C6F72151 = Me.Relations("FK__DOCUMENTO_W__Codwo__7C6F72151")
        Me.relationFK__DOCUMENTO_W__Cod1 = Me.Relations("FK__DOCUMENTO_W__Cod1")
        Me.relationFK__DOCUMENTO_W__Cod31 = Me.Relations("FK__DOCUMENTO_W__Cod31")
    End Sub
    
End Class
