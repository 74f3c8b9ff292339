Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("CLIENTES")) Is Nothing) Then
                MyBase.Tables.Add(New CLIENTESDataTable(ds.Tables("CLIENTES")))
            End If
            If (Not (ds.Tables("FORNECEDORES")) Is Nothing) Then
                MyBase.Tables.Add(New FORNECEDORESDataTable(ds.Tables("FORNECEDORES")))
            End If
            If (Not (ds.Tables("GRUPOS_CLIENTES")) Is Nothing) Then
                MyBase.Tables.Add(New GRUPOS_CLIENTESDataTable(ds.Tables("GRUPOS_CLIENTES")))
            End If
            If (Not (ds.Tables("TIPO_MOEDA")) Is Nothing) Then
                MyBase.Tables.Add(New TIPO_MOEDADataTable(ds.Tables("TIPO_MOEDA")))
            End If
            If (Not (ds.Tables("TIPO_RAPPEL")) Is Nothing) Then
                MyBase.Tables.Add(New TIPO_RAPPELDataTable(ds.Tables("TIPO_RAPPEL")))
            End If
            If (Not (ds.Tables("TIPOS_CLIENTE")) Is Nothing) Then
                MyBase.Tables.Add(New TIPOS_CLIENTEDataTable(ds.Tables("TIPOS_CLIENTE")))
            End If
            If (Not (ds.Tables("TIPOS_DESCONTOS")) Is Nothing) Then
                MyBase.Tables.Add(New TIPOS_DESCONTOSDataTable(ds.Tables("TIPOS_DESCONTOS")))
            End If
            If (Not (ds.Tables("TIPOS_IVA")) Is Nothing) Then
                MyBase.Tables.Add(New TIPOS_IVADataTable(ds.Tables("TIPOS_IVA")))
            End If
            If (Not (ds.Tables("VIATURAS")) Is Nothing) Then
                MyBase.Tables.Add(New VIATURASDataTable(ds.Tables("VIATURAS")))
            End If
            If (Not (ds.Tables("ZONAS")) Is Nothing) Then
                MyBase.Tables.Add(New ZONASDataTable(ds.Tables("ZONAS")))
            End If
            If (Not (ds.Tables("PAISES")) Is Nothing) Then
                MyBase.Tables.Add(New PAISESDataTable(ds.Tables("PAISES")))
            End If
            If (Not (ds.Tables("DEPARTAMENTOS")) Is Nothing) Then
                MyBase.Tables.Add(New DEPARTAMENTOSDataTable(ds.Tables("DEPARTAMENTOS")))
            End If
            If (Not (ds.Tables("FUNCIONARIOS")) Is Nothing) Then
                MyBase.Tables.Add(New FUNCIONARIOSDataTable(ds.Tables("FUNCIONARIOS")))
            End If
            If (Not (ds.Tables("COND_PAGAMENTO")) Is Nothing) Then
                MyBase.Tables.Add(New COND_PAGAMENTODataTable(ds.Tables("COND_PAGAMENTO")))
            End If
            If (Not (ds.Tables("ON_USERS2")) Is Nothing) Then
                MyBase.Tables.Add(New ON_USERS2DataTable(ds.Tables("ON_USERS2")))
            End If
            If (Not (ds.Tables("ARMAZENS")) Is Nothing) Then
                MyBase.Tables.Add(New ARMAZENSDataTable(ds.Tables("ARMAZENS")))
            End If
            If (Not (ds.Tables("CAVALETES")) Is Nothing) Then
                MyBase.Tables.Add(New CAVALETESDataTable(ds.Tables("CAVALETES")))
            End If
            If (Not (ds.Tables("CORES")) Is Nothing) Then
                MyBase.Tables.Add(New CORESDataTable(ds.Tables("CORES")))
            End If
            If (Not (ds.Tables("UMEDIDA")) Is Nothing) Then
                MyBase.Tables.Add(New UMEDIDADataTable(ds.Tables("UMEDIDA")))
            End If
            If (Not (ds.Tables("PRODUTOS")) Is Nothing) Then
                MyBase.Tables.Add(New PRODUTOSDataTable(ds.Tables("PRODUTOS")))
            End If
            If (Not (ds.Tables("MODO_CALCULO")) Is Nothing) Then
                MyBase.Tables.Add(New MODO_CALCULODataTable(ds.Tables("MODO_CALCULO")))
            End If
            If (Not (ds.Tables("AGDIMENSIONAIS")) Is Nothing) Then
                MyBase.Tables.Add(New AGDIMENSIONAISDataTable(ds.Tables("AGDIMENSIONAIS")))
            End If
            If (Not (ds.Tables("AGFORMAS")) Is Nothing) Then
                MyBase.Tables.Add(New AGFORMASDataTable(ds.Tables("AGFORMAS")))
            End If
            If (Not (ds.Tables("TRANSFORM_CB")) Is Nothing) Then
                MyBase.Tables.Add(New TRANSFORM_CBDataTable(ds.Tables("TRANSFORM_CB")))
            End If
            If (Not (ds.Tables("TRANSFORM_LN")) Is Nothing) Then
                MyBase.Tables.Add(New TRANSFORM_LNDataTable(ds.Tables("TRANSFORM_LN")))
            End If
            If (Not (ds.Tables("TIPOS_TRANSFORM")) Is Nothing) Then
                MyBase.Tables.Add(New TIPOS_TRANSFORMDataTable(ds.Tables("TIPOS_TRANSFORM")))
            End If
            If (Not (ds.Tables("CATEGORIAS")) Is Nothing) Then
                MyBase.Tables.Add(New CATEGORIASDataTable(ds.Tables("CATEGORIAS")))
            End If
            If (Not (ds.Tables("ABRVDOCS")) Is Nothing) Then
                MyBase.Tables.Add(New ABRVDOCSDataTable(ds.Tables("ABRVDOCS")))
            End If
            If (Not (ds.Tables("LOTES_CB")) Is Nothing) Then
                MyBase.Tables.Add(New LOTES_CBDataTable(ds.Tables("LOTES_CB")))
            End If
            If (Not (ds.Tables("LOTES_LN")) Is Nothing) Then
                MyBase.Tables.Add(New LOTES_LNDataTable(ds.Tables("LOTES_LN")))
            End If
            If (Not (ds.Tables("Produto_a_produzir")) Is Nothing) Then
                MyBase.Tables.Add(New Produto_a_produzirDataTable(ds.Tables("Produto_a_produzir")))
            End If
            If (Not (ds.Tables("Produto_Produzido")) Is Nothing) Then
                MyBase.Tables.Add(New Produto_ProduzidoDataTable(ds.Tables("Produto_Produzido")))
            End If
            If (Not (ds.Tables("A_Produzir_Cliente")) Is Nothing) Then
                MyBase.Tables.Add(New A_Produzir_ClienteDataTable(ds.Tables("A_Produzir_Cliente")))
            End If
            If (Not (ds.Tables("Produzido_Cliente")) Is Nothing) Then
                MyBase.Tables.Add(New Produzido_ClienteDataTable(ds.Tables("Produzido_Cliente")))
            End If
            If (Not (ds.Tables("A_Produzir_Cliente_MAN")) Is Nothing) Then
                MyBase.Tables.Add(New A_Produzir_Cliente_MANDataTable(ds.Tables("A_Produzir_Cliente_MAN")))
            End If
            If (Not (ds.Tables("Produto_a_Produzir_MAN")) Is Nothing) Then
                MyBase.Tables.Add(New Produto_a_Produzir_MANDataTable(ds.Tables("Produto_a_Produzir_MAN")))
            End If
            If (Not (ds.Tables("Produto_Produzido_MAN")) Is Nothing) Then
                MyBase.Tables.Add(New Produto_Produzido_MANDataTable(ds.Tables("Produto_Produzido_MAN")))
            End If
            If (Not (ds.Tables("Produzido_Cliente_MAN")) Is Nothing) Then
                MyBase.Tables.Add(New Produzido_Cliente_MANDataTable(ds.Tables("Produzido_Cliente_MAN")))
            End If
            If (Not (ds.Tables("DELETEPASS")) Is Nothing) Then
                MyBase.Tables.Add(New DELETEPASSDataTable(ds.Tables("DELETEPASS")))
            End If
            If (Not (ds.Tables("CAPACIDADES_PROD")) Is Nothing) Then
                MyBase.Tables.Add(New CAPACIDADES_PRODDataTable(ds.Tables("CAPACIDADES_PROD")))
            End If
            If (Not (ds.Tables("CONFIGURACOES")) Is Nothing) Then
                MyBase.Tables.Add(New CONFIGURACOESDataTable(ds.Tables("CONFIGURACOES")))
            End If
            If (Not (ds.Tables("PRODUTOS_FORNECEDORES")) Is Nothing) Then
                MyBase.Tables.Add(New PRODUTOS_FORNECEDORESDataTable(ds.Tables("PRODUTOS_FORNECEDORES")))
            End If
            If (Not (ds.Tables("RECIBOS_CB")) Is Nothing) Then
                MyBase.Tables.Add(New RECIBOS_CBDataTable(ds.Tables("RECIBOS_CB")))
            End If
            If (Not (ds.Tables("RECIBOS_LN")) Is Nothing) Then
                MyBase.Tables.Add(New RECIBOS_LNDataTable(ds.Tables("RECIBOS_LN")))
            End If
            If (Not (ds.Tables("RECIBOS_FOR_LN")) Is Nothing) Then
                MyBase.Tables.Add(New RECIBOS_FOR_LNDataTable(ds.Tables("RECIBOS_FOR_LN")))
            End If
            If (Not (ds.Tables("RECIBOS_FOR_CB")) Is Nothing) Then
                MyBase.Tables.Add(New RECIBOS_FOR_CBDataTable(ds.Tables("RECIBOS_FOR_CB")))
            End If
            If (Not (ds.Tables("OBRAS")) Is Nothing) Then
                MyBase.Tables.Add(New OBRASDataTable(ds.Tables("OBRAS")))
            End If
            If (Not (ds.Tables("PRODUTOS_CLIENTES")) Is Nothing) Then
                MyBase.Tables.Add(New PRODUTOS_CLIENTESDataTable(ds.Tables("PRODUTOS_CLIENTES")))
            End If
            If (Not (ds.Tables("MOLDES_CB")) Is Nothing) Then
                MyBase.Tables.Add(New MOLDES_CBDataTable(ds.Tables("MOLDES_CB")))
            End If
            If (Not (ds.Tables("MOLDES_LN")) Is Nothing) Then
                MyBase.Tables.Add(New MOLDES_LNDataTable(ds.Tables("MOLDES_LN")))
            End If
            If (Not (ds.Tables("DOCUMENTO_CB")) Is Nothing) Then
                MyBase.Tables.Add(New DOCUMENTO_CBDataTable(ds.Tables("DOCUMENTO_CB")))
            End If
            If (Not (ds.Tables("DOCUMENTO_LN")) Is Nothing) Then
                MyBase.Tables.Add(New DOCUMENTO_LNDataTable(ds.Tables("DOCUMENTO_LN")))
            End If
            If (Not (ds.Tables("DOCUMENTO_WORK_CB")) Is Nothing) Then
                MyBase.Tables.Add(New DOCUMENTO_WORK_CBDataTable(ds.Tables("DOCUMENTO_WORK_CB")))
            End If
            If (Not (ds.Tables("DOCUMENTO_WORK_LN")) Is Nothing) Then
                MyBase.Tables.Add(New DOCUMENTO_WORK_LNDataTable(ds.Tables("DOCUMENTO_WORK_LN")))
            End If
            If (Not (ds.Tables("DOCUMENTO_B")) Is Nothing) Then
                MyBase.Tables.Add(New DOCUMENTO_BDataTable(ds.Tables("DOCUMENTO_B")))
            End If
            If (Not (ds.Tables("TIPOS_DOCUMENTOS")) Is Nothing) Then
                MyBase.Tables.Add(New TIPOS_DOCUMENTOSDataTable(ds.Tables("TIPOS_DOCUMENTOS")))
            End If
            If (Not (ds.Tables("PERFIL_VD_DOCUMENTO")) Is Nothing) Then
                MyBase.Tables.Add(New PERFIL_VD_DOCUMENTODataTable(ds.Tables("PERFIL_VD_DOCUMENTO")))
            End If
            If (Not (ds.Tables("DOCUMENTO_WORK_LN_2")) Is Nothing) Then
                MyBase.Tables.Add(New DOCUMENTO_WORK_LN_2DataTable(ds.Tables("DOCUMENTO_WORK_LN_2")))
            End If
            If (Not (ds.Tables("DOCUMENTO_WORK_LN_3")) Is Nothing) Then
                MyBase.Tables.Add(New DOCUMENTO_WORK_LN_3DataTable(ds.Tables("DOCUMENTO_WORK_LN_3")))
            End If
            If (Not (ds.Tables("TABELA_MOLDES_CB")) Is Nothing) Then
                MyBase.Tables.Add(New TABELA_MOLDES_CBDataTable(ds.Tables("TABELA_MOLDES_CB")))
            End If
            If (Not (ds.Tables("TABELA_MOLDES_LN")) Is Nothing) Then
                MyBase.Tables.Add(New TABELA_MOLDES_LNDataTable(ds.Tables("TABELA_MOLDES_LN")))
            End If
            If (Not (ds.Tables("SMSS")) Is Nothing) Then
                MyBase.Tables.Add(New SMSSDataTable(ds.Tables("SMSS")))
            End If
            If (Not (ds.Tables("FABRICANTES_MAQUINAS")) Is Nothing) Then
                MyBase.Tables.Add(New FABRICANTES_MAQUINASDataTable(ds.Tables("FABRICANTES_MAQUINAS")))
            End If
            If (Not (ds.Tables("MAQUINAS")) Is Nothing) Then
                MyBase.Tables.Add(New MAQUINASDataTable(ds.Tables("MAQUINAS")))
            End If
            If (Not (ds.Tables("LINHA_MAQUINAS")) Is Nothing) Then
                MyBase.Tables.Add(New LINHA_MAQUINASDataTable(ds.Tables("LINHA_MAQUINAS")))
            End If
            If (Not (ds.Tables("View_Maquinas")) Is Nothing) Then
                MyBase.Tables.Add(New View_MaquinasDataTable(ds.Tables("View_Maquinas")))
            End If
            If (Not (ds.Tables("Optimizacoes")) Is Nothing) Then
                MyBase.Tables.Add(New OptimizacoesDataTable(ds.Tables("Optimizacoes")))
            End If
            If (Not (ds.Tables("Waste")) Is Nothing) Then
                MyBase.Tables.Add(New WasteDataTable(ds.Tables("Waste")))
            End If
            If (Not (ds.Tables("SheetInfo")) Is Nothing) Then
                MyBase.Tables.Add(New SheetInfoDataTable(ds.Tables("SheetInfo")))
            End If
            If (Not (ds.Tables("Cut")) Is Nothing) Then
                MyBase.Tables.Add(New CutDataTable(ds.Tables("Cut")))
            End If
            If (Not (ds.Tables("Piece")) Is Nothing) Then
                MyBase.Tables.Add(New PieceDataTable(ds.Tables("Piece")))
            End If
            If (Not (ds.Tables("AGRAVAMENTOS_LINHA")) Is Nothing) Then
                MyBase.Tables.Add(New AGRAVAMENTOS_LINHADataTable(ds.Tables("AGRAVAMENTOS_LINHA")))
            End If
            If (Not (ds.Tables("GRUPOS_TRABALHOS")) Is Nothing) Then
                MyBase.Tables.Add(New GRUPOS_TRABALHOSDataTable(ds.Tables("GRUPOS_TRABALHOS")))
            End If
            If (Not (ds.Tables("EMPRESA")) Is Nothing) Then
                MyBase.Tables.Add(New EMPRESADataTable(ds.Tables("EMPRESA")))
            End If
            If (Not (ds.Tables("EMPRESA1")) Is Nothing) Then
                MyBase.Tables.Add(New EMPRESA1DataTable(ds.Tables("EMPRESA1")))
            End If
            If (Not (ds.Tables("CONTAS_SNC")) Is Nothing) Then
                MyBase.Tables.Add(New CONTAS_SNCDataTable(ds.Tables("CONTAS_SNC")))
            End If
            If (Not (ds.Tables("TBPRECOS_CB")) Is Nothing) Then
                MyBase.Tables.Add(New TBPRECOS_CBDataTable(ds.Tables("TBPRECOS_CB")))
            End If
            If (Not (ds.Tables("TBPRECOS_LN")) Is Nothing) Then
                MyBase.Tables.Add(New TBPRECOS_LNDataTable(ds.Tables("TBPRECOS_LN")))
            End If
            If (Not (ds.Tables("PAGAMENTO_AUTO_FORN_CB")) Is Nothing) Then
                MyBase.Tables.Add(New PAGAMENTO_AUTO_FORN_CBDataTable(ds.Tables("PAGAMENTO_AUTO_FORN_CB")))
            End If
            If (Not (ds.Tables("PAGAMENTO_AUTO_FORN_LN")) Is Nothing) Then
                MyBase.Tables.Add(New PAGAMENTO_AUTO_FORN_LNDataTable(ds.Tables("PAGAMENTO_AUTO_FORN_LN")))
            End If
            If (Not (ds.Tables("PAGAMENTO_AUTO_CLI_CB")) Is Nothing) Then
                MyBase.Tables.Add(New PAGAMENTO_AUTO_CLI_CBDataTable(ds.Tables("PAGAMENTO_AUTO_CLI_CB")))
            End If
            If (Not (ds.Tables("PAGAMENTO_AUTO_CLI_LN")) Is Nothing) Then
                MyBase.Tables.Add(New PAGAMENTO_AUTO_CLI_LNDataTable(ds.Tables("PAGAMENTO_AUTO_CLI_LN")))
            End If
            If (Not (ds.Tables("LOTES_TEMP_CB")) Is Nothing) Then
                MyBase.Tables.Add(New LOTES_TEMP_CBDataTable(ds.Tables("LOTES_TEMP_CB")))
            End If
            If (Not (ds.Tables("LOTES_TEMP_LN")) Is Nothing) Then
                MyBase.Tables.Add(New LOTES_TEMP_LNDataTable(ds.Tables("LOTES_TEMP_LN")))
            End If
            If (Not (ds.Tables("SUB_MOLDES")) Is Nothing) Then
                MyBase.Tables.Add(New SUB_MOLDESDataTable(ds.Tables("SUB_MOLDES")))
            End If
            If (Not (ds.Tables("Lotes_Tempera_CB")) Is Nothing) Then
                MyBase.Tables.Add(New Lotes_Tempera_CBDataTable(ds.Tables("Lotes_Tempera_CB")))
            End If
            If (Not (ds.Tables("Lotes_Tempera_LN")) Is Nothing) Then
                MyBase.Tables.Add(New Lotes_Tempera_LNDataTable(ds.Tables("Lotes_Tempera_LN")))
            End If
            If (Not (ds.Tables("DOCFINAL_CB")) Is Nothing) Then
                MyBase.Tables.Add(New DOCFINAL_CBDataTable(ds.Tables("DOCFINAL_CB")))
            End If
            If (Not (ds.Tables("DOCFINAL_LN")) Is Nothing) Then
                MyBase.Tables.Add(New DOCFINAL_LNDataTable(ds.Tables("DOCFINAL_LN")))
            End If
            If (Not (ds.Tables("DESCONTOS_CLIENTES_WORKS")) Is Nothing) Then
                MyBase.Tables.Add(New DESCONTOS_CLIENTES_WORKSDataTable(ds.Tables("DESCONTOS_CLIENTES_WORKS")))
            End If
            If (Not (ds.Tables("Modulos")) Is Nothing) Then
                MyBase.Tables.Add(New ModulosDataTable(ds.Tables("Modulos")))
            End If
            If (Not (ds.Tables("PAGAMENTOS_COMISSOES_CB")) Is Nothing) Then
                MyBase.Tables.Add(New PAGAMENTOS_COMISSOES_CBDataTable(ds.Tables("PAGAMENTOS_COMISSOES_CB")))
            End If
            If (Not (ds.Tables("PAGAMENTOS_COMISSOES_LN")) Is Nothing) Then
                MyBase.Tables.Add(New PAGAMENTOS_COMISSOES_LNDataTable(ds.Tables("PAGAMENTOS_COMISSOES_LN")))
            End If
            If (Not (ds.Tables("ISENCOES_IVA")) Is Nothing) Then
                MyBase.Tables.Add(New ISENCOES_IVADataTable(ds.Tables("ISENCOES_IVA")))
            End If
            If (Not (ds.Tables("TIPOS_PRODUTOS")) Is Nothing) Then
                MyBase.Tables.Add(New TIPOS_PRODUTOSDataTable(ds.Tables("TIPOS_PRODUTOS")))
            End If
            If (Not (ds.Tables("TIPOS_DESPESAS")) Is Nothing) Then
                MyBase.Tables.Add(New TIPOS_DESPESASDataTable(ds.Tables("TIPOS_DESPESAS")))
            End If
            If (Not (ds.Tables("SERIES_DOC")) Is Nothing) Then
                MyBase.Tables.Add(New SERIES_DOCDataTable(ds.Tables("SERIES_DOC")))
            End If
            If (Not (ds.Tables("ESTORCAMENTOS")) Is Nothing) Then
                MyBase.Tables.Add(New ESTORCAMENTOSDataTable(ds.Tables("ESTORCAMENTOS")))
            End If
            If (Not (ds.Tables("CONTACTOS")) Is Nothing) Then
                MyBase.Tables.Add(New CONTACTOSDataTable(ds.Tables("CONTACTOS")))
            End If
            If (Not (ds.Tables("BANCOS")) Is Nothing) Then
                MyBase.Tables.Add(New BANCOSDataTable(ds.Tables("BANCOS")))
            End If
            If (Not (ds.Tables("TALAO_DEPOSITO_CB")) Is Nothing) Then
                MyBase.Tables.Add(New TALAO_DEPOSITO_CBDataTable(ds.Tables("TALAO_DEPOSITO_CB")))
            End If
            If (Not (ds.Tables("TALAO_DEPOSITO_LN")) Is Nothing) Then
                MyBase.Tables.Add(New TALAO_DEPOSITO_LNDataTable(ds.Tables("TALAO_DEPOSITO_LN")))
            End If
            If (Not (ds.Tables("LETRAS_CB")) Is Nothing) Then
                MyBase.Tables.Add(New LETRAS_CBDataTable(ds.Tables("LETRAS_CB")))
            End If
            If (Not (ds.Tables("LETRAS_LN")) Is Nothing) Then
                MyBase.Tables.Add(New LETRAS_LNDataTable(ds.Tables("LETRAS_LN")))
            End If
            If (Not (ds.Tables("LETRAS_FOR_CB")) Is Nothing) Then
                MyBase.Tables.Add(New LETRAS_FOR_CBDataTable(ds.Tables("LETRAS_FOR_CB")))
            End If
            If (Not (ds.Tables("LETRAS_FOR_LN")) Is Nothing) Then
                MyBase.Tables.Add(New LETRAS_FOR_LNDataTable(ds.Tables("LETRAS_FOR_LN")))
            End If
            If (Not (ds.Tables("STOCKLOTES")) Is Nothing) Then
                MyBase.Tables.Add(New STOCKLOTESDataTable(ds.Tables("STOCKLOTES")))
            End If
            If (Not (ds.Tables("CENTROSCUSTOS")) Is Nothing) Then
                MyBase.Tables.Add(New CENTROSCUSTOSDataTable(ds.Tables("CENTROSCUSTOS")))
            End If
            If (Not (ds.Tables("CODIGOS_EXTERNOS_CLIENTE_CB")) Is Nothing) Then
                MyBase.Tables.Add(New CODIGOS_EXTERNOS_CLIENTE_CBDataTable(ds.Tables("CODIGOS_EXTERNOS_CLIENTE_CB")))
            End If
            If (Not (ds.Tables("CODIGOS_EXTERNOS_CLIENTE_LN")) Is Nothing) Then
                MyBase.Tables.Add(New CODIGOS_EXTERNOS_CLIENTE_LNDataTable(ds.Tables("CODIGOS_EXTERNOS_CLIENTE_LN")))
            End If
            If (Not (ds.Tables("RINCAO_VD_DOCUMENTO")) Is Nothing) Then
                MyBase.Tables.Add(New RINCAO_VD_DOCUMENTODataTable(ds.Tables("RINCAO_VD_DOCUMENTO")))
            End If
            If (Not (ds.Tables("NEW_TRANSFORM_CB")) Is Nothing) Then
                MyBase.Tables.Add(New NEW_TRANSFORM_CBDataTable(ds.Tables("NEW_TRANSFORM_CB")))
            End If
            If (Not (ds.Tables("NEW_TRANSFORM_LN")) Is Nothing) Then
                MyBase.Tables.Add(New NEW_TRANSFORM_LNDataTable(ds.Tables("NEW_TRANSFORM_LN")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub
    
End Class
