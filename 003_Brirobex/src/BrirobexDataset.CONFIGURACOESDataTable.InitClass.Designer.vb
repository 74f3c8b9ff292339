Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CONFIGURACOESDataTable
        Inherits Global.System.Data.TypedTableBase(Of CONFIGURACOESRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnUsar_Planning = New Global.System.Data.DataColumn("Usar_Planning", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsar_Planning)
            Me.columnUsar_Agravamentos = New Global.System.Data.DataColumn("Usar_Agravamentos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsar_Agravamentos)
            Me.columnAgrDimensionaisMin = New Global.System.Data.DataColumn("AgrDimensionaisMin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrDimensionaisMin)
            Me.columnIns_Abrev_Docs = New Global.System.Data.DataColumn("Ins_Abrev_Docs", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIns_Abrev_Docs)
            Me.columnIns_Ano_Docs = New Global.System.Data.DataColumn("Ins_Ano_Docs", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIns_Ano_Docs)
            Me.columnVar_Peso_Vidro = New Global.System.Data.DataColumn("Var_Peso_Vidro", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVar_Peso_Vidro)
            Me.columnVd_Duplo_Preco_Base = New Global.System.Data.DataColumn("Vd_Duplo_Preco_Base", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVd_Duplo_Preco_Base)
            Me.columnAllowZcut = New Global.System.Data.DataColumn("AllowZcut", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowZcut)
            Me.columnForca_Vertical = New Global.System.Data.DataColumn("Forca_Vertical", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForca_Vertical)
            Me.columnMostra_Medidas = New Global.System.Data.DataColumn("Mostra_Medidas", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMostra_Medidas)
            Me.columnMostra_Posicao = New Global.System.Data.DataColumn("Mostra_Posicao", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMostra_Posicao)
            Me.columnMostra_OP = New Global.System.Data.DataColumn("Mostra_OP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMostra_OP)
            Me.columnMaquina_Esquerda = New Global.System.Data.DataColumn("Maquina_Esquerda", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaquina_Esquerda)
            Me.columnForca_Horizontal = New Global.System.Data.DataColumn("Forca_Horizontal", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForca_Horizontal)
            Me.columnHorizontal_Vertical = New Global.System.Data.DataColumn("Horizontal_Vertical", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHorizontal_Vertical)
            Me.columnMaquina_Direita = New Global.System.Data.DataColumn("Maquina_Direita", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaquina_Direita)
            Me.columnForca_Tamanho = New Global.System.Data.DataColumn("Forca_Tamanho", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForca_Tamanho)
            Me.columnAgrEnergetico = New Global.System.Data.DataColumn("AgrEnergetico", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrEnergetico)
            Me.columnMostra_Numeracao = New Global.System.Data.DataColumn("Mostra_Numeracao", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMostra_Numeracao)
            Me.columnVd_Duplo_Base = New Global.System.Data.DataColumn("Vd_Duplo_Base", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVd_Duplo_Base)
            Me.columnCaixa_base = New Global.System.Data.DataColumn("Caixa_base", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaixa_base)
            Me.columnLocReports = New Global.System.Data.DataColumn("LocReports", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocReports)
            Me.columnLocReportsExpress = New Global.System.Data.DataColumn("LocReportsExpress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocReportsExpress)
            Me.columnVd_Triplo_Base = New Global.System.Data.DataColumn("Vd_Triplo_Base", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVd_Triplo_Base)
            Me.columnCaixa_Trp_Base = New Global.System.Data.DataColumn("Caixa_Trp_Base", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaixa_Trp_Base)
            Me.columnVd_Trp_Preco_Base = New Global.System.Data.DataColumn("Vd_Trp_Preco_Base", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVd_Trp_Preco_Base)
            Me.columnArtigoLivre = New Global.System.Data.DataColumn("ArtigoLivre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArtigoLivre)
            Me.columnLigarContabilidade = New Global.System.Data.DataColumn("LigarContabilidade", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLigarContabilidade)
            Me.columnAreaVSmin = New Global.System.Data.DataColumn("AreaVSmin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaVSmin)
            Me.columnAreaVTmin = New Global.System.Data.DataColumn("AreaVTmin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaVTmin)
            Me.columnExportCurso = New Global.System.Data.DataColumn("ExportCurso", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportCurso)
            Me.columnActualiza_Automatico = New Global.System.Data.DataColumn("Actualiza_Automatico", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualiza_Automatico)
            Me.columnBuildID = New Global.System.Data.DataColumn("BuildID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuildID)
            Me.columnPasta_Actual = New Global.System.Data.DataColumn("Pasta_Actual", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPasta_Actual)
            Me.columndta = New Global.System.Data.DataColumn("dta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndta)
            Me.columndtv = New Global.System.Data.DataColumn("dtv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndtv)
            Me.columndti = New Global.System.Data.DataColumn("dti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndti)
            Me.columnDesbloquear = New Global.System.Data.DataColumn("Desbloquear", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesbloquear)
            Me.columnDesbloqueiaCurso = New Global.System.Data.DataColumn("DesbloqueiaCurso", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesbloqueiaCurso)
            Me.columnContabilidade = New Global.System.Data.DataColumn("Contabilidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContabilidade)
            Me.columnContPath = New Global.System.Data.DataColumn("ContPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContPath)
            Me.columnControla_Stock_Compra = New Global.System.Data.DataColumn("Controla_Stock_Compra", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnControla_Stock_Compra)
            Me.columnSDLotes = New Global.System.Data.DataColumn("SDLotes", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSDLotes)
            Me.columnPrintDocSeccao = New Global.System.Data.DataColumn("PrintDocSeccao", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintDocSeccao)
            Me.columnPCorte = New Global.System.Data.DataColumn("PCorte", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPCorte)
            Me.columnPDuplo = New Global.System.Data.DataColumn("PDuplo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPDuplo)
            Me.columnPTempera = New Global.System.Data.DataColumn("PTempera", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPTempera)
            Me.columnVID = New Global.System.Data.DataColumn("VID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVID)
            Me.columnstrInforap = New Global.System.Data.DataColumn("strInforap", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrInforap)
            Me.columnGravaCurso = New Global.System.Data.DataColumn("GravaCurso", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGravaCurso)
            Me.columnIIO = New Global.System.Data.DataColumn("IIO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIIO)
            Me.columnArredondaCm = New Global.System.Data.DataColumn("ArredondaCm", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArredondaCm)
            Me.columnTConhece = New Global.System.Data.DataColumn("TConhece", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTConhece)
            Me.columnMinTemperado = New Global.System.Data.DataColumn("MinTemperado", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinTemperado)
            Me.columnAgrAMVS = New Global.System.Data.DataColumn("AgrAMVS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVS)
            Me.columnLimAgrAMVS = New Global.System.Data.DataColumn("LimAgrAMVS", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVS)
            Me.columnAgrAMVD = New Global.System.Data.DataColumn("AgrAMVD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVD)
            Me.columnLimAgrAMVD = New Global.System.Data.DataColumn("LimAgrAMVD", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVD)
            Me.columnAgrAMVT = New Global.System.Data.DataColumn("AgrAMVT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVT)
            Me.columnLimAgrAMVT = New Global.System.Data.DataColumn("LimAgrAMVT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVT)
            Me.columnAgrAMVTMP = New Global.System.Data.DataColumn("AgrAMVTMP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVTMP)
            Me.columnLimAgrAMVTMP = New Global.System.Data.DataColumn("LimAgrAMVTMP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVTMP)
            Me.columnAgravaWorks = New Global.System.Data.DataColumn("AgravaWorks", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgravaWorks)
            Me.columnDescontosTotais = New Global.System.Data.DataColumn("DescontosTotais", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescontosTotais)
            Me.columnAgravaAcum = New Global.System.Data.DataColumn("AgravaAcum", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgravaAcum)
            Me.columnArredondaCmWorks = New Global.System.Data.DataColumn("ArredondaCmWorks", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArredondaCmWorks)
            Me.columnGravaLinhaCurso = New Global.System.Data.DataColumn("GravaLinhaCurso", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGravaLinhaCurso)
            Me.columnDescontosTProd = New Global.System.Data.DataColumn("DescontosTProd", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescontosTProd)
            Me.columnPrintOpt = New Global.System.Data.DataColumn("PrintOpt", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintOpt)
            Me.columnPdfPrinter = New Global.System.Data.DataColumn("PdfPrinter", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPdfPrinter)
            Me.columnCreditPass = New Global.System.Data.DataColumn("CreditPass", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditPass)
            Me.columnDesbloqueiaCliente = New Global.System.Data.DataColumn("DesbloqueiaCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesbloqueiaCliente)
            Me.columnAreaMinPrecoBase = New Global.System.Data.DataColumn("AreaMinPrecoBase", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaMinPrecoBase)
            Me.columnBloqCliAutoLmCredito = New Global.System.Data.DataColumn("BloqCliAutoLmCredito", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBloqCliAutoLmCredito)
            Me.columnPassConfs = New Global.System.Data.DataColumn("PassConfs", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassConfs)
            Me.columnPassEditDoc = New Global.System.Data.DataColumn("PassEditDoc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassEditDoc)
            Me.columnCorta_Vidros_Extra = New Global.System.Data.DataColumn("Corta_Vidros_Extra", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorta_Vidros_Extra)
            Me.columnUsar_Lote_Interno = New Global.System.Data.DataColumn("Usar_Lote_Interno", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsar_Lote_Interno)
            Me.columnPercent_Extra = New Global.System.Data.DataColumn("Percent_Extra", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent_Extra)
            Me.columnPBackup = New Global.System.Data.DataColumn("PBackup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPBackup)
            Me.columnPBackupLocal = New Global.System.Data.DataColumn("PBackupLocal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPBackupLocal)
            Me.columnPPO = New Global.System.Data.DataColumn("PPO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPPO)
            Me.columnFS_Paga = New Global.System.Data.DataColumn("FS_Paga", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFS_Paga)
            Me.columnCGuiasWBS = New Global.System.Data.DataColumn("CGuiasWBS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGuiasWBS)
            Me.columnSubUserAT = New Global.System.Data.DataColumn("SubUserAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubUserAT)
            Me.columnSubUserATpwd = New Global.System.Data.DataColumn("SubUserATpwd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubUserATpwd)
            Me.columnpwdCertPFX = New Global.System.Data.DataColumn("pwdCertPFX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpwdCertPFX)
            Me.columnCGuias_ON = New Global.System.Data.DataColumn("CGuias_ON", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCGuias_ON)
            Me.columnServerAT = New Global.System.Data.DataColumn("ServerAT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnServerAT)
            Me.columnCntDm = New Global.System.Data.DataColumn("CntDm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCntDm)
            Me.columnQtdActualTotal = New Global.System.Data.DataColumn("QtdActualTotal", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtdActualTotal)
            Me.columnMarcarFimPedido = New Global.System.Data.DataColumn("MarcarFimPedido", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarcarFimPedido)
            Me.columnSimbMoeda = New Global.System.Data.DataColumn("SimbMoeda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSimbMoeda)
            Me.columnReStockAuto = New Global.System.Data.DataColumn("ReStockAuto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReStockAuto)
            Me.columnDescStockAuto = New Global.System.Data.DataColumn("DescStockAuto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescStockAuto)
            Me.columnDesconto_Topos_RT = New Global.System.Data.DataColumn("Desconto_Topos_RT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_Topos_RT)
            Me.columnDesconto_Topos_INC = New Global.System.Data.DataColumn("Desconto_Topos_INC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_Topos_INC)
            Me.columnEntidade = New Global.System.Data.DataColumn("Entidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntidade)
            Me.columnSubEntidade = New Global.System.Data.DataColumn("SubEntidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubEntidade)
            Me.columnGerar_Ref_MB = New Global.System.Data.DataColumn("Gerar_Ref_MB", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGerar_Ref_MB)
            Me.columnFactura_Multiplos = New Global.System.Data.DataColumn("Factura_Multiplos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFactura_Multiplos)
            Me.columnMultiplo_Simples = New Global.System.Data.DataColumn("Multiplo_Simples", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Simples)
            Me.columnMultiplo_Duplo = New Global.System.Data.DataColumn("Multiplo_Duplo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Duplo)
            Me.columnMultiplo_Triplo = New Global.System.Data.DataColumn("Multiplo_Triplo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Triplo)
            Me.columnMultiplo_Temperado = New Global.System.Data.DataColumn("Multiplo_Temperado", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Temperado)
            Me.columnMultiplo_Impresso = New Global.System.Data.DataColumn("Multiplo_Impresso", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Impresso)
            Me.columnAreaVImin = New Global.System.Data.DataColumn("AreaVImin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaVImin)
            Me.columnAgrAMVI = New Global.System.Data.DataColumn("AgrAMVI", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVI)
            Me.columnLimAgrAMVI = New Global.System.Data.DataColumn("LimAgrAMVI", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVI)
            Me.columnAreaVLmin = New Global.System.Data.DataColumn("AreaVLmin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaVLmin)
            Me.columnAgrAMVL = New Global.System.Data.DataColumn("AgrAMVL", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrAMVL)
            Me.columnLimAgrAMVL = New Global.System.Data.DataColumn("LimAgrAMVL", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLimAgrAMVL)
            Me.columnMultiplo_Laminado = New Global.System.Data.DataColumn("Multiplo_Laminado", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMultiplo_Laminado)
            Me.columnDesconta_Topos_Perfil = New Global.System.Data.DataColumn("Desconta_Topos_Perfil", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconta_Topos_Perfil)
            Me.columnSMTP = New Global.System.Data.DataColumn("SMTP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSMTP)
            Me.columnFROMEMAIL = New Global.System.Data.DataColumn("FROMEMAIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFROMEMAIL)
            Me.columnUSERNAME = New Global.System.Data.DataColumn("USERNAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSERNAME)
            Me.columnUSERPASS = New Global.System.Data.DataColumn("USERPASS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUSERPASS)
            Me.columnEMAILNOTIFICAR = New Global.System.Data.DataColumn("EMAILNOTIFICAR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEMAILNOTIFICAR)
            Me.columnNotificaChequesDepositar = New Global.System.Data.DataColumn("NotificaChequesDepositar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotificaChequesDepositar)
            Me.columnNotificaChequesDescontar = New Global.System.Data.DataColumn("NotificaChequesDescontar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotificaChequesDescontar)
            Me.columnNotificaLetrasVencer = New Global.System.Data.DataColumn("NotificaLetrasVencer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotificaLetrasVencer)
            Me.columnNotificaLetrasReformar = New Global.System.Data.DataColumn("NotificaLetrasReformar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotificaLetrasReformar)
            Me.columnDataNotificacaoChequesDep = New Global.System.Data.DataColumn("DataNotificacaoChequesDep", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataNotificacaoChequesDep)
            Me.columnDataNotificacaoChequesDesc = New Global.System.Data.DataColumn("DataNotificacaoChequesDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataNotificacaoChequesDesc)
            Me.columnDataNotificacaoLetrasVen = New Global.System.Data.DataColumn("DataNotificacaoLetrasVen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataNotificacaoLetrasVen)
            Me.columnDataNotificacaoLetrasRef = New Global.System.Data.DataColumn("DataNotificacaoLetrasRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataNotificacaoLetrasRef)
            Me.columnMoedaSec = New Global.System.Data.DataColumn("MoedaSec", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoedaSec)
            Me.columnChapaStockOrcamentos = New Global.System.Data.DataColumn("ChapaStockOrcamentos", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChapaStockOrcamentos)
            Me.columnStockFIFO = New Global.System.Data.DataColumn("StockFIFO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockFIFO)
            Me.columnStockLIFO = New Global.System.Data.DataColumn("StockLIFO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockLIFO)
            Me.columnUsar_Lote_Interno_Pecas = New Global.System.Data.DataColumn("Usar_Lote_Interno_Pecas", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsar_Lote_Interno_Pecas)
            Me.columnDesconta_Cons_VDuplo = New Global.System.Data.DataColumn("Desconta_Cons_VDuplo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconta_Cons_VDuplo)
            Me.columnActualiza_Cambio_Auto = New Global.System.Data.DataColumn("Actualiza_Cambio_Auto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActualiza_Cambio_Auto)
            Me.columnVendedor_Default = New Global.System.Data.DataColumn("Vendedor_Default", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendedor_Default)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnVd_Duplo_Base.MaxLength = 30
            Me.columnCaixa_base.MaxLength = 30
            Me.columnLocReports.MaxLength = 160
            Me.columnLocReportsExpress.MaxLength = 160
            Me.columnVd_Triplo_Base.MaxLength = 30
            Me.columnCaixa_Trp_Base.MaxLength = 30
            Me.columnArtigoLivre.MaxLength = 30
            Me.columnBuildID.MaxLength = 25
            Me.columnPasta_Actual.MaxLength = 255
            Me.columndta.MaxLength = 10
            Me.columndtv.MaxLength = 10
            Me.columndti.MaxLength = 10
            Me.columnDesbloquear.MaxLength = 100
            Me.columnContabilidade.MaxLength = 50
            Me.columnContPath.MaxLength = 200
            Me.columnVID.MaxLength = 50
            Me.columnstrInforap.MaxLength = 150
            Me.columnPdfPrinter.MaxLength = 150
            Me.columnCreditPass.MaxLength = 30
            Me.columnDesbloqueiaCliente.MaxLength = 30
            Me.columnPassConfs.MaxLength = 30
            Me.columnPassEditDoc.MaxLength = 30
            Me.columnPBackup.MaxLength = 150
            Me.columnPBackupLocal.MaxLength = 150
            Me.columnSubUserAT.MaxLength = 15
            Me.columnSubUserATpwd.MaxLength = 50
            Me.columnpwdCertPFX.MaxLength = 50
            Me.columnServerAT.MaxLength = 6
            Me.columnCntDm.MaxLength = 3
            Me.columnSimbMoeda.MaxLength = 4
            Me.columnEntidade.MaxLength = 6
            Me.columnSubEntidade.MaxLength = 4
            Me.columnSMTP.MaxLength = 150
            Me.columnFROMEMAIL.MaxLength = 150
            Me.columnUSERNAME.MaxLength = 150
            Me.columnUSERPASS.MaxLength = 50
            Me.columnEMAILNOTIFICAR.MaxLength = 150
            Me.columnDataNotificacaoChequesDep.MaxLength = 12
            Me.columnDataNotificacaoChequesDesc.MaxLength = 12
            Me.columnDataNotificacaoLetrasVen.MaxLength = 12
            Me.columnDataNotificacaoLetrasRef.MaxLength = 12
            Me.columnMoedaSec.MaxLength = 3
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewCONFIGURACOESRow() As CONFIGURACOESRow
            Return CType(Me.NewRow,CONFIGURACOESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CONFIGURACOESRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CONFIGURACOESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CONFIGURACOESRowChanged(Me, New CONFIGURACOESRowChangeEvent(CType(e.Row,CONFIGURACOESRow), e.Action))
        End Sub
        
    End Class
    
End Class
