-- Schema of the ERP database, as the program's code reads and writes it (tables).
-- Built from the typed DataSet tables (BrirobexDataset*.Designer.vb), the TableAdapters' parameter
-- types, the Model/*Table classes and the SQL text in 003_Brirobex/src. Run this file first, then
-- views.sql, procedures.sql and seed.sql. Batches are separated by GO lines.
-- The tables are as they stood before 001_PelvaLix's DatabaseUpdater batch Update20161015: the
-- columns that batch adds (ClienteId, FornecedorId, DevError, DevVersion, DOCUMENTO_CB.EntityId)
-- are absent, the key types are the ones the program reads (varchar codes for TIPO_MOEDA and
-- COND_PAGAMENTO, int/tinyint/bigint keys), and the primary keys carry the names the batch drops.
-- Multibanco on the payment headers is present: the program reads it and the batch adds it only
-- when it is missing. The foreign keys the batch drops and re-adds, and the Entity table it
-- refers to, are not created here: nothing else in the program reads them.
-- Bit flags default to 0, and PaymentStatus/InvoiceStatus to 'N', because the code tests them
-- without inserting them (PaymentStatus <> 'A').

CREATE TABLE [dbo].[ABRVDOCS] (
    [Chave] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [OrdProdMan] varchar(10) NULL,
    [OrdProdAuto] varchar(10) NULL,
    [Factura] varchar(10) NULL,
    [Recibo] varchar(10) NULL,
    [Orcamento] varchar(10) NULL,
    [GRemessa] varchar(10) NULL,
    [GTransport] varchar(10) NULL,
    [NtDebito] varchar(10) NULL,
    [NtCredito] varchar(10) NULL,
    [VDinh] varchar(10) NULL,
    [InsAno] bit NULL DEFAULT 0,
    [OrdProdMan_C] bigint NULL,
    [OrdProdAuto_C] bigint NULL,
    [Factura_C] bigint NULL,
    [Recibo_C] bigint NULL,
    [Orcamento_C] bigint NULL,
    [GRemessa_C] bigint NULL,
    [GTransport_C] bigint NULL,
    [NtDebito_C] bigint NULL,
    [NtCredito_C] bigint NULL,
    [VDinh_C] bigint NULL,
    [OrdProdMan_CP] smallint NULL,
    [OrdProdAuto_CP] smallint NULL,
    [Factura_CP] smallint NULL,
    [Recibo_CP] smallint NULL,
    [Orcamento_CP] smallint NULL,
    [Gremessa_CP] smallint NULL,
    [GTransport_CP] smallint NULL,
    [NtDebito_CP] smallint NULL,
    [NtCredito_CP] smallint NULL,
    [VDinh_CP] smallint NULL,
    [Encomenda_For] varchar(10) NULL,
    [Encomenda_For_C] bigint NULL,
    [Encomenda_For_CP] smallint NULL,
    [Factura_For] varchar(10) NULL,
    [Factura_For_C] bigint NULL,
    [Factura_For_CP] smallint NULL,
    [Recibo_For] varchar(10) NULL,
    [Recibo_For_C] bigint NULL,
    [Recibo_For_CP] smallint NULL,
    [Obra] varchar(10) NULL,
    [Obra_C] bigint NULL,
    [Pag_Auto_For_CP] smallint NULL,
    [Pag_Auto_For_C] bigint NULL,
    [Pag_Auto_CP] smallint NULL,
    [Pag_Auto_C] bigint NULL
);
GO

CREATE TABLE [dbo].[AGDIMENSIONAIS] (
    [Codigo] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] varchar(50) NULL,
    [Categ_Prod] varchar(50) NULL,
    [Area] decimal(18,3) NULL,
    [VImport] decimal(18,3) NULL,
    [VMin] int NULL,
    [TpArea] bit NULL DEFAULT 0,
    [TpMtLnr] bit NULL DEFAULT 0,
    [AgPercent] bit NULL DEFAULT 0,
    [AgValor] bit NULL DEFAULT 0,
    [AgMin] bit NULL DEFAULT 0,
    [Metros] int NULL,
    [TpCaixaAr] bit NULL DEFAULT 0,
    [TpEspessuraSup] bit NULL DEFAULT 0,
    [TpLadoSup] bit NULL DEFAULT 0,
    [VCaixa] int NULL,
    [VEspessura] int NULL,
    [VLadoSup] int NULL,
    [Valor_AG] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[AGFORMAS] (
    [Codigo] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Desccricao] varchar(50) NULL,
    [VAgrav] money NULL,
    [VMin] money NULL
);
GO

CREATE TABLE [dbo].[AGRAVAMENTOS_LINHA] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [Descricao] varchar(250) NULL,
    [Valor] decimal(18,3) NULL,
    [Metodo] varchar(10) NULL
);
GO

CREATE TABLE [dbo].[ARMAZENS] (
    [Cod_Armazem] int NULL,
    [Descricao] varchar(50) NOT NULL PRIMARY KEY
);
GO

CREATE TABLE [dbo].[A_Produzir_Cliente] (
    [Nome_Cliente] varchar(50) NOT NULL,
    [Cod_Prod] varchar(15) NULL,
    [descricao] varchar(50) NULL,
    [Quantidade] int NULL,
    [Area] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[A_Produzir_Cliente_MAN] (
    [Nome_Cliente] varchar(50) NOT NULL,
    [Cod_Prod] varchar(15) NULL,
    [descricao] varchar(50) NULL,
    [Quantidade] int NULL,
    [Area] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[BANCOS] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Nome] varchar(100) NULL,
    [Agencia] varchar(150) NULL,
    [NumConta] varchar(50) NULL,
    [NIB] varchar(50) NULL,
    [IBAN] varchar(50) NULL,
    [SWIFT] varchar(50) NULL,
    [Activo] bit NULL DEFAULT 0
);
GO

CREATE TABLE [dbo].[CAPACIDADES_PROD] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [C_Vidro_Simp] int NULL,
    [C_Vidro_Dup] int NULL,
    [C_Tempera] int NULL,
    [Usar_m2] bit NULL DEFAULT 0,
    [Usar_Un] bit NULL DEFAULT 0,
    [C_Vidro_Simp_Un] int NULL,
    [C_Vidro_Dup_Un] int NULL
);
GO

CREATE TABLE [dbo].[CATEGORIAS] (
    [Cod_Categoria] int NULL,
    [Descricao] varchar(50) NOT NULL PRIMARY KEY
);
GO

CREATE TABLE [dbo].[CAVALETES] (
    [Cod_Cavalete] int NULL,
    [Descricao] varchar(50) NOT NULL PRIMARY KEY,
    [Armazem] varchar(50) NULL,
    [Profundidade] int NULL
);
GO

CREATE TABLE [dbo].[CCorrente_Cli_Temp] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] varchar(100) NULL,
    [Codigo] varchar(20) NULL,
    [DataEmissao] smalldatetime NULL,
    [Credito] decimal(18,3) NULL,
    [Debito] decimal(18,3) NULL,
    [Saldo] decimal(18,3) NULL,
    [Utilizador] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[CCorrente_For_Temp] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] varchar(100) NULL,
    [Codigo] varchar(20) NULL,
    [DataEmissao] smalldatetime NULL,
    [Credito] decimal(18,3) NULL,
    [Debito] decimal(18,3) NULL,
    [Saldo] decimal(18,3) NULL,
    [Utilizador] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[CENTROSCUSTOS] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(20) NULL,
    [Descricao] varchar(500) NULL,
    [Responsavel] varchar(200) NULL,
    [Activo] bit NULL DEFAULT 0,
    [DataCriacao] smalldatetime NULL
);
GO

CREATE TABLE [dbo].[CLIENTES] (
    [Nome_Cliente] varchar(100) NOT NULL,
    [Cod_Postal] varchar(15) NULL,
    [Cidade] varchar(100) NULL,
    [Distrito] varchar(100) NULL,
    [Email] varchar(300) NULL,
    [Telefone_1] varchar(100) NULL,
    [Telefone_2] varchar(100) NULL,
    [Telemovel] varchar(100) NULL,
    [Fax] varchar(100) NULL,
    [Cod_Postal_2] varchar(8) NULL,
    [Cidade_2] varchar(50) NULL,
    [Distrito_2] varchar(50) NULL,
    [Contacto] varchar(100) NULL,
    [Data_Criacao] smalldatetime NULL,
    [Criado_por] varchar(50) NULL,
    [Pais] varchar(30) NULL,
    [Moeda] varchar(3) NULL,
    [Activo] bit NULL DEFAULT 0,
    [Nome_Banco] varchar(30) NULL,
    [NIB] varchar(25) NULL,
    [Morada_Banco] varchar(100) NULL,
    [Localidade_Banco] varchar(50) NULL,
    [Cod_Postal_Banco] varchar(15) NULL,
    [Distrito_Banco] varchar(50) NULL,
    [Grupo_Clientes] tinyint NULL,
    [Pagamento] varchar(3) NULL,
    [Tipo_Rappel] varchar(2) NULL,
    [Limite_Credito] decimal(18,3) NULL,
    [Preco_Grossista] bit NULL DEFAULT 0,
    [Dias_Pagamento] smallint NULL,
    [Desconto_PP] decimal(18,3) NULL,
    [Tipo_Cliente] tinyint NULL,
    [Tipo_IVA] varchar(3) NULL,
    [Serie_Facturas] varchar(1) NULL,
    [NCopias] tinyint NULL,
    [Codigo_Manual] varchar(10) NULL,
    [IBAN] varchar(50) NULL,
    [SWIFT] varchar(50) NULL,
    [Nacional] bit NULL DEFAULT 0,
    [Estrangeiro] bit NULL DEFAULT 0,
    [Desconto_1] decimal(18,3) NULL,
    [Desconto_2] decimal(18,3) NULL,
    [Desconto_3] decimal(18,3) NULL,
    [ClientePP] bit NULL DEFAULT 0,
    [www] varchar(100) NULL,
    [Zona_Cliente] int NULL,
    [Morada] varchar(150) NULL,
    [Localidade] varchar(100) NULL,
    [Morada_2] varchar(100) NULL,
    [Localidade_2] varchar(50) NULL,
    [NIF] varchar(20) NULL,
    [Nome_Firma] varchar(100) NULL,
    [Codigo] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Tb_Precos] bigint NULL,
    [SelfBillingIndicator] int NULL,
    [RIsencao] varchar(150) NULL,
    [DescVS] decimal(18,3) NULL,
    [DescVD] decimal(18,3) NULL,
    [DescVT] decimal(18,3) NULL,
    [DescPC] decimal(18,3) NULL,
    [DescVTp] decimal(18,3) NULL,
    [VEND] varchar(50) NULL,
    [Percent_Retencao] decimal(18,3) NULL,
    [Multiplo_Simples] decimal(18,3) NULL,
    [Multiplo_Duplo] decimal(18,3) NULL,
    [Multiplo_Triplo] decimal(18,3) NULL,
    [Multiplo_Temperado] decimal(18,3) NULL,
    [Multiplo_Impresso] decimal(18,3) NULL,
    [AreaVSmin] decimal(18,3) NULL,
    [AreaVDmin] decimal(18,3) NULL,
    [AreaVTmin] decimal(18,3) NULL,
    [AreaVTempMin] decimal(18,3) NULL,
    [AreaVImin] decimal(18,3) NULL,
    [AgrAMVS] int NULL,
    [AgrAMVD] int NULL,
    [AgrAMVT] int NULL,
    [AgrAMVTMP] int NULL,
    [AgrAMVI] int NULL,
    [LimAgrAMVD] decimal(18,3) NULL,
    [LimAgrAMVS] decimal(18,3) NULL,
    [LimAgrAMVT] decimal(18,3) NULL,
    [LimAgrAMVTMP] decimal(18,3) NULL,
    [LimAgrAMVI] decimal(18,3) NULL,
    [AreaVLmin] decimal(18,3) NULL,
    [AgrAMVL] int NULL,
    [LimAgrAMVL] decimal(18,3) NULL,
    [Multiplo_Laminado] decimal(18,3) NULL,
    [Observacoes] varchar(1000) NULL,
    [Vd_Duplo_Base] varchar(30) NULL,
    [Caixa_Base] varchar(30) NULL,
    [Vd_Duplo_Preco_Base] decimal(18,3) NULL,
    [UsaPBaseCliente] bit NULL DEFAULT 0,
    [GPS1] varchar(25) NULL,
    [GPS2] varchar(25) NULL,
    [PagAtrasoBloqueiaDocs] bit NULL DEFAULT 0,
    [RIsencaoCode] varchar(4) NULL
);
GO

CREATE TABLE [dbo].[CodExtCliDxfDraw] (
    [Id] bigint NOT NULL PRIMARY KEY,
    [MoveToOrigin] bit NULL DEFAULT 0,
    [MarginX1] decimal(18,3) NULL,
    [MarginY1] decimal(18,3) NULL,
    [MarginX2] decimal(18,3) NULL,
    [MarginY2] decimal(18,3) NULL,
    [Name] varchar(60) NULL,
    [Filename] varchar(64) NULL,
    [FilePath] varchar(255) NULL,
    [X1] decimal(18,3) NULL,
    [Y1] decimal(18,3) NULL,
    [X2] decimal(18,3) NULL,
    [Y2] decimal(18,3) NULL,
    [Width] decimal(18,3) NULL,
    [Height] decimal(18,3) NULL,
    [ShapesCount] smallint NULL,
    [ShapeLinesCount] smallint NULL,
    [ShapePolylinesCount] smallint NULL,
    [ShapePolylinesLinesCount] smallint NULL,
    [ShapeCirclesCount] smallint NULL,
    [ShapeArcsCount] smallint NULL,
    [FileData] varchar(max) NULL,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[CodExtCliDxfDrawDetail] (
    [Id] decimal(27,8) NOT NULL PRIMARY KEY,
    [DxfDrawId] bigint NULL,
    [DxfDrawDetailPolylineId] decimal(27,8) NULL,
    [Type] char(1) NULL,
    [InternalId] decimal(8,4) NULL,
    [PolylineLinesCount] smallint NULL,
    [X1] decimal(8,3) NULL,
    [Y1] decimal(8,3) NULL,
    [X2] decimal(8,3) NULL,
    [Y2] decimal(8,3) NULL,
    [X] decimal(8,3) NULL,
    [Y] decimal(8,3) NULL,
    [Radius] decimal(8,3) NULL,
    [StartAngle] decimal(8,3) NULL,
    [StopAngle] decimal(8,3) NULL,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[CODIGOS_EXTERNOS_CLIENTE_CB] (
    [Cod_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Cod_Cliente] varchar(30) NULL,
    [Tipo] varchar(2) NULL,
    [Cod_Externo] varchar(50) NULL,
    [Quant] int NULL,
    [Cod_Prod] varchar(30) NULL,
    [Med_X] int NULL,
    [Med_Y] int NULL,
    [VMed_X] int NULL,
    [VMed_Y] int NULL,
    [CX1] varchar(30) NULL,
    [Cod_Prod_2] varchar(30) NULL,
    [CX2] varchar(30) NULL,
    [Cod_Prod_3] varchar(30) NULL,
    [Preco_Manual] decimal(18,3) NULL,
    [MdCalc] int NULL,
    [Desconto_1] decimal(18,3) NULL,
    [Desconto_2] decimal(18,3) NULL,
    [Desconto_3] decimal(18,3) NULL,
    [Agravamentos] bit NULL DEFAULT 0,
    [Notas] varchar(160) NULL
);
GO

CREATE TABLE [dbo].[CODIGOS_EXTERNOS_CLIENTE_LN] (
    [Cod_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo_CB] bigint NULL,
    [Cod_Work] varchar(50) NULL,
    [Quant] decimal(18,3) NULL,
    [NAlt] int NULL,
    [NLarg] int NULL,
    [NVidro] int NULL
);
GO

CREATE TABLE [dbo].[COMPONENTES_VIDRO_DUPLO] (
    [Id] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(50) NULL,
    [Quantidade] decimal(18,3) NULL,
    [MdCalculo] int NULL
);
GO

CREATE TABLE [dbo].[CompositeWorkBody] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CompositeWorkHeaderID] bigint NULL,
    [CompositeWorkHeaderCode] varchar(30) NULL,
    [WorkID] bigint NULL,
    [WorkCode] varchar(50) NULL,
    [Quantity] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[CompositeWorkHeader] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Code] varchar(30) NULL,
    [Description] varchar(255) NULL
);
GO

CREATE TABLE [dbo].[COND_PAGAMENTO] (
    [Codigo] varchar(3) NOT NULL CONSTRAINT [PK__COND_PAGAMENTO__0F975522] PRIMARY KEY,
    [Descricao] varchar(100) NOT NULL,
    [Recibo] bit NULL DEFAULT 0,
    [Pago] bit NULL DEFAULT 0,
    [PPercent] bit NULL DEFAULT 0,
    [PFixo] bit NULL DEFAULT 0,
    [Percent1] tinyint NULL,
    [Percent2] tinyint NULL,
    [Percent3] tinyint NULL,
    [Percent4] tinyint NULL,
    [Percent5] tinyint NULL,
    [Percent6] tinyint NULL,
    [Percent7] tinyint NULL,
    [Percent8] tinyint NULL,
    [Percent9] tinyint NULL,
    [Percent10] tinyint NULL,
    [Percent11] tinyint NULL,
    [Percent12] tinyint NULL,
    [Prazo1] smallint NULL,
    [Prazo2] smallint NULL,
    [Prazo3] smallint NULL,
    [Prazo4] smallint NULL,
    [Prazo5] smallint NULL,
    [Prazo6] smallint NULL,
    [Prazo7] smallint NULL,
    [Prazo8] smallint NULL,
    [Prazo9] smallint NULL,
    [Prazo10] smallint NULL,
    [Prazo11] smallint NULL,
    [Prazo12] smallint NULL,
    [Importancia] decimal(18,3) NULL,
    [Prazo] smallint NULL
);
GO

CREATE TABLE [dbo].[CONFIGURACOES] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Usar_Planning] bit NULL DEFAULT 0,
    [Usar_Agravamentos] bit NULL DEFAULT 0,
    [AgrDimensionaisMin] decimal(18,3) NULL,
    [Ins_Abrev_Docs] bit NULL DEFAULT 0,
    [Ins_Ano_Docs] bit NULL DEFAULT 0,
    [Var_Peso_Vidro] decimal(18,3) NULL,
    [Vd_Duplo_Preco_Base] decimal(18,3) NULL,
    [AllowZcut] bit NULL DEFAULT 0,
    [Forca_Vertical] bit NULL DEFAULT 0,
    [Mostra_Medidas] bit NULL DEFAULT 0,
    [Mostra_Posicao] bit NULL DEFAULT 0,
    [Mostra_OP] bit NULL DEFAULT 0,
    [Maquina_Esquerda] bit NULL DEFAULT 0,
    [Forca_Horizontal] bit NULL DEFAULT 0,
    [Horizontal_Vertical] bit NULL DEFAULT 0,
    [Maquina_Direita] bit NULL DEFAULT 0,
    [Forca_Tamanho] bit NULL DEFAULT 0,
    [AgrEnergetico] decimal(18,3) NULL,
    [Mostra_Numeracao] bit NULL DEFAULT 0,
    [Vd_Duplo_Base] varchar(30) NULL,
    [Caixa_base] varchar(30) NULL,
    [LocReports] varchar(160) NULL,
    [LocReportsExpress] varchar(160) NULL,
    [Vd_Triplo_Base] varchar(30) NULL,
    [Caixa_Trp_Base] varchar(30) NULL,
    [Vd_Trp_Preco_Base] decimal(18,3) NULL,
    [ArtigoLivre] varchar(30) NULL,
    [LigarContabilidade] bit NULL DEFAULT 0,
    [AreaVSmin] decimal(18,3) NULL,
    [AreaVTmin] decimal(18,3) NULL,
    [ExportCurso] bit NULL DEFAULT 0,
    [Actualiza_Automatico] bit NULL DEFAULT 0,
    [BuildID] varchar(25) NULL,
    [Pasta_Actual] varchar(255) NULL,
    [dta] varchar(10) NULL,
    [dtv] varchar(10) NULL,
    [dti] varchar(10) NULL,
    [Desbloquear] varchar(100) NULL,
    [DesbloqueiaCurso] bit NULL DEFAULT 0,
    [Contabilidade] varchar(50) NULL,
    [ContPath] varchar(200) NULL,
    [Controla_Stock_Compra] bit NULL DEFAULT 0,
    [SDLotes] bit NULL DEFAULT 0,
    [PrintDocSeccao] bit NULL DEFAULT 0,
    [PCorte] bit NULL DEFAULT 0,
    [PDuplo] bit NULL DEFAULT 0,
    [PTempera] bit NULL DEFAULT 0,
    [VID] varchar(50) NULL,
    [strInforap] varchar(150) NULL,
    [GravaCurso] bit NULL DEFAULT 0,
    [IIO] bit NULL DEFAULT 0,
    [ArredondaCm] bit NULL DEFAULT 0,
    [TConhece] bit NULL DEFAULT 0,
    [MinTemperado] decimal(18,3) NULL,
    [AgrAMVS] int NULL,
    [LimAgrAMVS] decimal(18,3) NULL,
    [AgrAMVD] int NULL,
    [LimAgrAMVD] decimal(18,3) NULL,
    [AgrAMVT] int NULL,
    [LimAgrAMVT] decimal(18,3) NULL,
    [AgrAMVTMP] int NULL,
    [LimAgrAMVTMP] decimal(18,3) NULL,
    [AgravaWorks] bit NULL DEFAULT 0,
    [DescontosTotais] bit NULL DEFAULT 0,
    [AgravaAcum] bit NULL DEFAULT 0,
    [ArredondaCmWorks] bit NULL DEFAULT 0,
    [GravaLinhaCurso] bit NULL DEFAULT 0,
    [DescontosTProd] bit NULL DEFAULT 0,
    [PrintOpt] bit NULL DEFAULT 0,
    [PdfPrinter] varchar(150) NULL,
    [CreditPass] varchar(30) NULL,
    [DesbloqueiaCliente] varchar(30) NULL,
    [AreaMinPrecoBase] bit NULL DEFAULT 0,
    [BloqCliAutoLmCredito] bit NULL DEFAULT 0,
    [PassConfs] varchar(30) NULL,
    [PassEditDoc] varchar(30) NULL,
    [Corta_Vidros_Extra] bit NULL DEFAULT 0,
    [Usar_Lote_Interno] bit NULL DEFAULT 0,
    [Percent_Extra] int NULL,
    [PBackup] varchar(150) NULL,
    [PBackupLocal] varchar(150) NULL,
    [PPO] bit NULL DEFAULT 0,
    [FS_Paga] bit NULL DEFAULT 0,
    [CGuiasWBS] bit NULL DEFAULT 0,
    [SubUserAT] varchar(15) NULL,
    [SubUserATpwd] varchar(50) NULL,
    [pwdCertPFX] varchar(50) NULL,
    [CGuias_ON] bit NULL DEFAULT 0,
    [ServerAT] varchar(6) NULL,
    [CntDm] varchar(3) NULL,
    [QtdActualTotal] bit NULL DEFAULT 0,
    [MarcarFimPedido] bit NULL DEFAULT 0,
    [SimbMoeda] varchar(4) NULL,
    [ReStockAuto] bit NULL DEFAULT 0,
    [DescStockAuto] bit NULL DEFAULT 0,
    [Desconto_Topos_RT] int NULL,
    [Desconto_Topos_INC] int NULL,
    [Entidade] varchar(6) NULL,
    [SubEntidade] varchar(4) NULL,
    [Gerar_Ref_MB] bit NULL DEFAULT 0,
    [Factura_Multiplos] bit NULL DEFAULT 0,
    [Multiplo_Simples] decimal(18,3) NULL,
    [Multiplo_Duplo] decimal(18,3) NULL,
    [Multiplo_Triplo] decimal(18,3) NULL,
    [Multiplo_Temperado] decimal(18,3) NULL,
    [Multiplo_Impresso] decimal(18,3) NULL,
    [AreaVImin] decimal(18,3) NULL,
    [AgrAMVI] int NULL,
    [LimAgrAMVI] decimal(18,3) NULL,
    [AreaVLmin] decimal(18,3) NULL,
    [AgrAMVL] int NULL,
    [LimAgrAMVL] decimal(18,3) NULL,
    [Multiplo_Laminado] decimal(18,3) NULL,
    [Desconta_Topos_Perfil] bit NULL DEFAULT 0,
    [SMTP] varchar(150) NULL,
    [FROMEMAIL] varchar(150) NULL,
    [USERNAME] varchar(150) NULL,
    [USERPASS] varchar(50) NULL,
    [EMAILNOTIFICAR] varchar(150) NULL,
    [NotificaChequesDepositar] bit NULL DEFAULT 0,
    [NotificaChequesDescontar] bit NULL DEFAULT 0,
    [NotificaLetrasVencer] bit NULL DEFAULT 0,
    [NotificaLetrasReformar] bit NULL DEFAULT 0,
    [DataNotificacaoChequesDep] varchar(12) NULL,
    [DataNotificacaoChequesDesc] varchar(12) NULL,
    [DataNotificacaoLetrasVen] varchar(12) NULL,
    [DataNotificacaoLetrasRef] varchar(12) NULL,
    [MoedaSec] varchar(3) NULL,
    [ChapaStockOrcamentos] int NULL,
    [StockFIFO] bit NULL DEFAULT 0,
    [StockLIFO] bit NULL DEFAULT 0,
    [Usar_Lote_Interno_Pecas] bit NULL DEFAULT 0,
    [Desconta_Cons_VDuplo] bit NULL DEFAULT 0,
    [Actualiza_Cambio_Auto] bit NULL DEFAULT 0,
    [Vendedor_Default] tinyint NULL,
    [BD_updateServer] varchar(50) NULL,
    [BD_updateFileName] varchar(150) NULL,
    [BD_changesFileName] varchar(150) NULL,
    [BD_updateUserName] varchar(50) NULL,
    [BD_updatePassword] varchar(50) NULL,
    [Actualiza_Optiview] bit NULL DEFAULT 0,
    [BD_updateFileNameOptiview] varchar(150) NULL,
    [BD_changesFileNameOptiview] varchar(150) NULL,
    [RincaoTotal] bit NULL DEFAULT 0,
    [SmtpPort] smallint NULL,
    [SmtpSsl] bit NULL DEFAULT 0,
    [BccEmail] varchar(150) NULL,
    [HasMolde] bit NULL DEFAULT 0,
    [HasDxf] bit NULL DEFAULT 0,
    [StockManagementV2] bit NULL DEFAULT 0,
    [HasOptiviewStockManagement] bit NULL DEFAULT 0,
    [HasDownPayments] bit NULL DEFAULT 0,
    [HasExternalCodes] bit NULL DEFAULT 0,
    [HasGroupedExternalCodes] bit NULL DEFAULT 0,
    [HasInvoiceReceipt] bit NULL DEFAULT 0,
    [ATComSeriesUsr] varchar(50) NULL,
    [ATComSeriesPwd] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[CONTACTOS] (
    [Id_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(10) NULL,
    [Nome] varchar(100) NULL,
    [Morada] varchar(100) NULL,
    [Localidade] varchar(50) NULL,
    [Cod_Postal] varchar(8) NULL,
    [Cidade] varchar(50) NULL,
    [Distrito] varchar(50) NULL,
    [Pais] varchar(30) NULL,
    [Telefone_1] varchar(20) NULL,
    [Telefone_2] varchar(20) NULL,
    [Telefone_3] varchar(20) NULL,
    [Telemovel] varchar(20) NULL,
    [Fax] varchar(20) NULL,
    [Email] varchar(50) NULL,
    [Observacoes] varchar(250) NULL,
    [Id_Cli] varchar(10) NULL,
    [Id_For] varchar(10) NULL
);
GO

CREATE TABLE [dbo].[CONTAS_SNC] (
    [Clientes_Gerais] varchar(50) NULL,
    [Caixa] varchar(50) NULL,
    [Gastos_Perdas] varchar(50) NULL,
    [Iva_Taxa_Normal_Continente] varchar(50) NULL,
    [Vendas_Sem_Deducao_1] varchar(50) NULL,
    [Vendas_Sem_Deducao_2] varchar(50) NULL,
    [Empresa] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[CORES] (
    [Cod_Cor] int NULL,
    [Desc_Cor] varchar(12) NOT NULL PRIMARY KEY
);
GO

CREATE TABLE [dbo].[Cut] (
    [ID_Cut] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Num] int NULL,
    [ID_Lote] varchar(50) NULL,
    [Sheet] int NULL,
    [TopX] int NULL,
    [TopY] int NULL,
    [BottomX] int NULL,
    [BottomY] int NULL,
    [Thickness] int NULL,
    [Id_Sheet_Info] int NULL
);
GO

CREATE TABLE [dbo].[DELETEPASS] (
    [ID] int NOT NULL PRIMARY KEY,
    [DELPASS] varchar(128) NULL
);
GO

CREATE TABLE [dbo].[DEPARTAMENTOS] (
    [Codigo] varchar(3) NOT NULL PRIMARY KEY,
    [Descricao] varchar(20) NOT NULL
);
GO

CREATE TABLE [dbo].[DESCONTOS_CLIENTES_WORKS] (
    [Id] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodCli] varchar(10) NULL,
    [CodWork] varchar(50) NULL,
    [Desconto] decimal(18,3) NULL,
    [Nome_Cliente] varchar(150) NULL,
    [Preco] bit NULL DEFAULT 0
);
GO

CREATE TABLE [dbo].[DOCFINAL_B] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [Descricao] varchar(250) NULL,
    [Quantidade] int NULL,
    [Largura] int NULL,
    [Altura] int NULL,
    [Instalacao] varchar(1) NULL
);
GO

CREATE TABLE [dbo].[DOCFINAL_CB] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(20) NULL,
    [Cod_Cliente] varchar(10) NULL,
    [Data_Pedido] smalldatetime NULL,
    [Data_Entrega] smalldatetime NULL,
    [Requisicao] varchar(100) NULL,
    [Area_Total] decimal(18,3) NULL,
    [N_Linhas] int NULL,
    [Total_PC] int NULL,
    [Modificado] varchar(50) NULL,
    [Observacoes] varchar(500) NULL,
    [Nome_Cliente] varchar(100) NULL,
    [CBarras] varchar(100) NULL,
    [Peso_Total] decimal(18,3) NULL,
    [OPrinted] bit NULL DEFAULT 0,
    [Valor_Base] decimal(18,3) NULL,
    [Descontos] decimal(18,3) NULL,
    [CstTransp] decimal(18,3) NULL,
    [ValorTotal] decimal(18,3) NULL,
    [ValorIva] decimal(18,3) NULL,
    [AgrvEnergetico] decimal(18,3) NULL,
    [GrandTotal] decimal(18,3) NULL,
    [Desconto_PP] bit NULL DEFAULT 0,
    [PercentDescontoPP] decimal(18,3) NULL,
    [ValorDescPP] decimal(18,3) NULL,
    [PercentDescontoGlobal] decimal(18,3) NULL,
    [DescontosGlobais] bit NULL DEFAULT 0,
    [DataEmissao] datetime NULL,
    [CodRecibo] varchar(20) NULL,
    [Export_GRM] bit NULL DEFAULT 0,
    [CodGRM] varchar(100) NULL,
    [Export_FT] bit NULL DEFAULT 0,
    [CodFT] varchar(100) NULL,
    [Export_GT] bit NULL DEFAULT 0,
    [CodGT] varchar(100) NULL,
    [Export_GTO] bit NULL DEFAULT 0,
    [CodGTO] varchar(100) NULL,
    [Export_OP] bit NULL DEFAULT 0,
    [CodOP] varchar(100) NULL,
    [Export_OPNC] bit NULL DEFAULT 0,
    [CodOPNC] varchar(100) NULL,
    [Export_OPM] bit NULL DEFAULT 0,
    [CodOPM] varchar(100) NULL,
    [Total_VD] int NULL,
    [Cod_Obra] varchar(20) NULL,
    [Viatura] varchar(12) NULL,
    [Local_Carga] varchar(50) NULL,
    [Local_Descarga] varchar(50) NULL,
    [Data_Carga] smalldatetime NULL,
    [Hora_Carga] varchar(5) NULL,
    [Nome] varchar(100) NULL,
    [Morada] varchar(160) NULL,
    [Localidade] varchar(100) NULL,
    [Cod_Postal] varchar(15) NULL,
    [Cidade] varchar(100) NULL,
    [Pais] varchar(50) NULL,
    [Mesmo_Destino] bit NULL DEFAULT 0,
    [Tipo_Doc] int NULL,
    [Criado] varchar(50) NULL,
    [CodOrc] varchar(100) NULL,
    [Export_ORC] bit NULL DEFAULT 0,
    [CodOPMT] varchar(100) NULL,
    [Export_OPMT] bit NULL DEFAULT 0,
    [CodNTD] varchar(100) NULL,
    [Export_NTD] bit NULL DEFAULT 0,
    [CodNTC] varchar(100) NULL,
    [Export_NTC] bit NULL DEFAULT 0,
    [CodVND] varchar(100) NULL,
    [Export_VND] bit NULL DEFAULT 0,
    [Pronto] bit NULL DEFAULT 0,
    [Executing] bit NULL DEFAULT 0,
    [Optimizado] bit NULL DEFAULT 0,
    [AreaOptz] decimal(18,3) NULL,
    [CodDEV] varchar(100) NULL,
    [Export_DEV] bit NULL DEFAULT 0,
    [CodEMP] varchar(100) NULL,
    [Export_EMP] bit NULL DEFAULT 0,
    [CodENC] varchar(100) NULL,
    [Export_ENC] bit NULL DEFAULT 0,
    [Liquidado] bit NULL DEFAULT 0,
    [CodDocFor] varchar(50) NULL,
    [DataDocFor] smalldatetime NULL,
    [Vendedor] int NULL,
    [ExportCont] bit NULL DEFAULT 0,
    [Emitir] bit NULL DEFAULT 0,
    [Area_Total_Optz] decimal(18,3) NULL,
    [Peso_Total_Optz] decimal(18,3) NULL,
    [Cod_NC] varchar(100) NULL,
    [Export_NC] bit NULL DEFAULT 0,
    [Total_ML] decimal(18,3) NULL,
    [Data_Conclusao] smalldatetime NULL,
    [Export_FT_FC] bit NULL DEFAULT 0,
    [CodFT_FC] varchar(100) NULL,
    [Export_GRM_FC] bit NULL DEFAULT 0,
    [CodGRM_FC] varchar(100) NULL,
    [Export_GT_FC] bit NULL DEFAULT 0,
    [CodGT_FC] varchar(100) NULL,
    [Export_GTO_FC] bit NULL DEFAULT 0,
    [CodGTO_FC] varchar(100) NULL,
    [Export_VND_FC] bit NULL DEFAULT 0,
    [CodVND_FC] varchar(100) NULL,
    [Hash] varchar(200) NULL,
    [InvoiceStatus] varchar(1) NULL,
    [HashControl] varchar(50) NULL,
    [Contencioso] bit NULL DEFAULT 0,
    [VPendente] decimal(18,3) NULL,
    [DataVencimento] datetime NULL,
    [Export_XML] bit NULL DEFAULT 0,
    [RIsencao] varchar(150) NULL,
    [NIF] varchar(20) NULL,
    [SentAT] bit NULL DEFAULT 0,
    [Serie] varchar(50) NULL,
    [ATDocCodeID] varchar(200) NULL,
    [Percent_Retencao] decimal(18,2) NULL,
    [Valor_Retencao] decimal(18,2) NULL,
    [Total_Sem_Retencao] decimal(18,2) NULL,
    [Cambio] decimal(18,3) NULL,
    [Moeda] varchar(3) NULL,
    [MoedaSec] varchar(3) NULL,
    [intNumero] bigint NULL,
    [Cond_Pagamento] varchar(100) NULL,
    [HashText] varchar(255) NULL,
    [RSHA1] varchar(40) NULL,
    [Export_FTA] bit NULL DEFAULT 0,
    [CodFTA] varchar(100) NULL,
    [Export_NTCA] bit NULL DEFAULT 0,
    [CodNTCA] varchar(100) NULL,
    [GrandTotal3D] decimal(18,3) NULL,
    [DownPaymentHeaderID] int NULL,
    [DownPaymentHeaderCode] int NULL,
    [DownPaymentBodyID] bigint NULL,
    [ATCUD] varchar(100) NULL,
    [TempCode] varchar(20) NULL,
    [AddressTo_Name] varchar(100) NULL,
    [AddressTo_Detail] varchar(160) NULL,
    [AddressTo_City] varchar(100) NULL,
    [AddressTo_PostalCode] varchar(16) NULL,
    [AddressTo_Country] varchar(2) NULL,
    [CodFR] varchar(100) NULL,
    [Export_FR] bit NULL DEFAULT 0,
    [Extenso] varchar(128) NULL
);
GO

CREATE TABLE [dbo].[DOCFINAL_LN] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [Cod_Prod] varchar(30) NULL,
    [Quantidade] decimal(18,3) NULL,
    [Largura] int NULL,
    [Altura] int NULL,
    [VLargura] int NULL,
    [VAltura] int NULL,
    [CBarras] varchar(100) NULL,
    [Area] decimal(18,3) NULL,
    [Peso_Unit] decimal(18,3) NULL,
    [Peso_TL] decimal(18,3) NULL,
    [CodWork] int NULL,
    [Notas] varchar(160) NULL,
    [TpProd] varchar(3) NULL,
    [CaixaDp] varchar(30) NULL,
    [Cod_Prod_Dp] varchar(30) NULL,
    [CaixaTrp] varchar(30) NULL,
    [Cod_Prod_Trp] varchar(30) NULL,
    [Descricao] varchar(250) NULL,
    [ArestaMM] int NULL,
    [Area_Unit] decimal(18,3) NULL,
    [Preco_M2] decimal(18,3) NULL,
    [Preco_Unit] decimal(18,3) NULL,
    [Descontos] decimal(18,3) NULL,
    [Preco_Total] decimal(18,3) NULL,
    [Desconto_1] decimal(18,3) NULL,
    [Desconto_2] decimal(18,3) NULL,
    [Desconto_3] decimal(18,3) NULL,
    [NArestasLarg] int NULL,
    [NArestasAlt] int NULL,
    [Instalacao] varchar(1) NULL,
    [NPerfilAlt] int NULL,
    [NPerfilLarg] int NULL,
    [Forma] varchar(50) NULL,
    [Pronto] bit NULL DEFAULT 0,
    [Executing] bit NULL DEFAULT 0,
    [Optimizado] bit NULL DEFAULT 0,
    [Optimizado2] bit NULL DEFAULT 0,
    [Optimizado3] bit NULL DEFAULT 0,
    [Linha] int NULL,
    [AreaOptz] decimal(18,3) NULL,
    [Export_GRM] bit NULL DEFAULT 0,
    [Export_GT] bit NULL DEFAULT 0,
    [Export_GTO] bit NULL DEFAULT 0,
    [Export_OP] bit NULL DEFAULT 0,
    [Export_OPNC] bit NULL DEFAULT 0,
    [Export_OPM] bit NULL DEFAULT 0,
    [Export_FT] bit NULL DEFAULT 0,
    [Export_ORC] bit NULL DEFAULT 0,
    [Export_OPMT] bit NULL DEFAULT 0,
    [Export_NTD] bit NULL DEFAULT 0,
    [Export_NTC] bit NULL DEFAULT 0,
    [Export_VND] bit NULL DEFAULT 0,
    [CodGRM] varchar(100) NULL,
    [CodGT] varchar(100) NULL,
    [CodGTO] varchar(100) NULL,
    [CodOP] varchar(100) NULL,
    [CodOPNC] varchar(100) NULL,
    [CodOPM] varchar(100) NULL,
    [CodFT] varchar(100) NULL,
    [CodORC] varchar(100) NULL,
    [CodOPMT] varchar(100) NULL,
    [CodNTD] varchar(100) NULL,
    [CodNTC] varchar(100) NULL,
    [CodVND] varchar(100) NULL,
    [Prioritario] bit NULL DEFAULT 0,
    [Export_DEV] bit NULL DEFAULT 0,
    [Export_ENC] bit NULL DEFAULT 0,
    [Export_EMP] bit NULL DEFAULT 0,
    [CodDEV] varchar(100) NULL,
    [CodENC] varchar(100) NULL,
    [CodEMP] varchar(100) NULL,
    [QuantProduzir] int NULL,
    [ArestaMM_2] int NULL,
    [ArestaMM_3] int NULL,
    [QuantProduzido] int NULL,
    [UMedida] varchar(50) NULL,
    [Valor1] decimal(18,3) NULL,
    [Valor2] decimal(18,3) NULL,
    [Valor3] decimal(18,3) NULL,
    [PrecoBase] decimal(18,3) NULL,
    [ValorCXDP] decimal(18,3) NULL,
    [ValorCXTP] decimal(18,3) NULL,
    [PrecoManual] bit NULL DEFAULT 0,
    [Taxa_Iva] decimal(18,3) NULL,
    [Valor_Iva] decimal(18,3) NULL,
    [Referencia] varchar(30) NULL,
    [Agravamentos] bit NULL DEFAULT 0,
    [LargOpti_1] int NULL,
    [LargOpti_2] int NULL,
    [AltOpti_1] int NULL,
    [AltOpti_2] int NULL,
    [LargOpti_3] int NULL,
    [AltOpti_3] int NULL,
    [Decalado] bit NULL DEFAULT 0,
    [Area_Unit_Optz] decimal(18,3) NULL,
    [Area_Total_Optz] decimal(18,3) NULL,
    [Peso_Unit_Optz] decimal(18,3) NULL,
    [Peso_Total_Optz] decimal(18,3) NULL,
    [Cod_NC] varchar(100) NULL,
    [Export_NC] bit NULL DEFAULT 0,
    [CodFornecedor] varchar(10) NULL,
    [Export_FT_FC] bit NULL DEFAULT 0,
    [CodFT_FC] varchar(100) NULL,
    [Export_GRM_FC] bit NULL DEFAULT 0,
    [CodGRM_FC] varchar(100) NULL,
    [Export_GT_FC] bit NULL DEFAULT 0,
    [CodGT_FC] varchar(100) NULL,
    [Export_GTO_FC] bit NULL DEFAULT 0,
    [CodGTO_FC] varchar(100) NULL,
    [Export_VND_FC] bit NULL DEFAULT 0,
    [CodVND_FC] varchar(100) NULL,
    [MdCalc] varchar(3) NULL,
    [ChMdCalc] bit NULL DEFAULT 0,
    [CPrdDesc] varchar(20) NULL,
    [QtCPrd] varchar(3) NULL,
    [Quant_Seguranca] int NULL,
    [Cod_Lote] varchar(50) NULL,
    [RIsencao] varchar(150) NULL,
    [Orig_Retalhos] varchar(100) NULL,
    [VChapa] bit NULL DEFAULT 0,
    [CtrCustos] varchar(20) NULL,
    [BLOQUEIA_EXPORTACOES] bit NULL DEFAULT 0,
    [CodigoExternoClienteCbId] bigint NULL,
    [CodigoExternoClienteCbCode] varchar(50) NULL,
    [LineOrder] bigint NULL,
    [Export_FTA] bit NULL DEFAULT 0,
    [CodFTA] varchar(100) NULL,
    [Export_NTCA] bit NULL DEFAULT 0,
    [CodNTCA] varchar(100) NULL,
    [GroupedExternalCodeHeaderId] int NULL,
    [GroupedExternalCodeHeaderCode] varchar(30) NULL,
    [GroupedExternalCodeHeaderQuantity] decimal(10,3) NULL,
    [TaxCountryRegion] varchar(5) NULL,
    [TaxCode] varchar(10) NULL,
    [QuantProduzir_2] int NULL,
    [QuantProduzido_2] int NULL,
    [QuantProduzir_3] int NULL,
    [QuantProduzido_3] int NULL,
    [OFM_StockOut_IDs] varchar(1024) NULL,
    [OFM_StockIn] varchar(1024) NULL,
    [OFM_Garbage] varchar(1024) NULL,
    [UniqueProductID] bigint NULL,
    [UniqueProductCode] varchar(30) NULL,
    [RIsencaoCode] varchar(4) NULL,
    [Export_FR] bit NULL DEFAULT 0,
    [CodFR] varchar(100) NULL,
    [Tipo_Doc] int NULL
);
GO

CREATE TABLE [dbo].[DocumentExport] (
    [Id] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ParentId] bigint NULL,
    [SLinesCount] smallint NULL,
    [DLinesCount] smallint NULL,
    [STypeId] int NULL,
    [STypeCode] varchar(4) NULL,
    [DTypeId] int NULL,
    [DTypeCode] varchar(4) NULL,
    [SId] bigint NULL,
    [SCode] varchar(20) NULL,
    [DId] bigint NULL,
    [DCode] varchar(20) NULL,
    [SIssued] bit NULL DEFAULT 0,
    [DIssued] bit NULL DEFAULT 0,
    [SIssuedDate] datetime NULL,
    [DIssuedDate] datetime NULL,
    [SStatus] varchar(1) NULL,
    [DStatus] varchar(1) NULL,
    [SLineId] bigint NULL,
    [SLineCode] int NULL,
    [DLineId] bigint NULL,
    [DLineCode] int NULL,
    [IsExportedForce] bit NULL DEFAULT 0,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[DOCUMENTO_B] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [Descricao] varchar(250) NULL,
    [Quantidade] int NULL,
    [Largura] int NULL,
    [Altura] int NULL,
    [Instalacao] varchar(1) NULL
);
GO

CREATE TABLE [dbo].[DOCUMENTO_CB] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(20) NULL,
    [Cod_Cliente] varchar(10) NULL,
    [Data_Pedido] smalldatetime NULL,
    [Data_Entrega] smalldatetime NULL,
    [Requisicao] varchar(100) NULL,
    [Area_Total] decimal(18,3) NULL,
    [N_Linhas] int NULL,
    [Total_PC] int NULL,
    [Modificado] varchar(50) NULL,
    [Observacoes] varchar(500) NULL,
    [Nome_Cliente] varchar(100) NULL,
    [CBarras] varchar(100) NULL,
    [Peso_Total] decimal(18,3) NULL,
    [OPrinted] bit NULL DEFAULT 0,
    [Valor_Base] decimal(18,3) NULL,
    [Descontos] decimal(18,3) NULL,
    [CstTransp] decimal(18,3) NULL,
    [ValorTotal] decimal(18,3) NULL,
    [ValorIva] decimal(18,3) NULL,
    [AgrvEnergetico] decimal(18,3) NULL,
    [GrandTotal] decimal(18,3) NULL,
    [Desconto_PP] bit NULL DEFAULT 0,
    [PercentDescontoPP] decimal(18,3) NULL,
    [ValorDescPP] decimal(18,3) NULL,
    [PercentDescontoGlobal] decimal(18,3) NULL,
    [DescontosGlobais] bit NULL DEFAULT 0,
    [DataEmissao] datetime NULL,
    [CodRecibo] varchar(20) NULL,
    [Export_GRM] bit NULL DEFAULT 0,
    [CodGRM] varchar(100) NULL,
    [Export_FT] bit NULL DEFAULT 0,
    [CodFT] varchar(100) NULL,
    [Export_GT] bit NULL DEFAULT 0,
    [CodGT] varchar(100) NULL,
    [Export_GTO] bit NULL DEFAULT 0,
    [CodGTO] varchar(100) NULL,
    [Export_OP] bit NULL DEFAULT 0,
    [CodOP] varchar(100) NULL,
    [Export_OPNC] bit NULL DEFAULT 0,
    [CodOPNC] varchar(100) NULL,
    [Export_OPM] bit NULL DEFAULT 0,
    [CodOPM] varchar(100) NULL,
    [Total_VD] int NULL,
    [Cod_Obra] varchar(20) NULL,
    [Viatura] varchar(12) NULL,
    [Local_Carga] varchar(50) NULL,
    [Local_Descarga] varchar(50) NULL,
    [Data_Carga] smalldatetime NULL,
    [Hora_Carga] varchar(5) NULL,
    [Nome] varchar(100) NULL,
    [Morada] varchar(160) NULL,
    [Localidade] varchar(100) NULL,
    [Cod_Postal] varchar(15) NULL,
    [Cidade] varchar(100) NULL,
    [Pais] varchar(50) NULL,
    [Mesmo_Destino] bit NULL DEFAULT 0,
    [Tipo_Doc] int NULL,
    [Criado] varchar(50) NULL,
    [CodOrc] varchar(100) NULL,
    [Export_ORC] bit NULL DEFAULT 0,
    [CodOPMT] varchar(100) NULL,
    [Export_OPMT] bit NULL DEFAULT 0,
    [CodNTD] varchar(100) NULL,
    [Export_NTD] bit NULL DEFAULT 0,
    [CodNTC] varchar(100) NULL,
    [Export_NTC] bit NULL DEFAULT 0,
    [CodVND] varchar(100) NULL,
    [Export_VND] bit NULL DEFAULT 0,
    [Pronto] bit NULL DEFAULT 0,
    [Executing] bit NULL DEFAULT 0,
    [Optimizado] bit NULL DEFAULT 0,
    [AreaOptz] decimal(18,3) NULL,
    [CodDEV] varchar(100) NULL,
    [Export_DEV] bit NULL DEFAULT 0,
    [CodEMP] varchar(100) NULL,
    [Export_EMP] bit NULL DEFAULT 0,
    [CodENC] varchar(100) NULL,
    [Export_ENC] bit NULL DEFAULT 0,
    [Liquidado] bit NULL DEFAULT 0,
    [CodDocFor] varchar(50) NULL,
    [DataDocFor] smalldatetime NULL,
    [Vendedor] int NULL,
    [ExportCont] bit NULL DEFAULT 0,
    [Emitir] bit NULL DEFAULT 0,
    [Area_Total_Optz] decimal(18,3) NULL,
    [Peso_Total_Optz] decimal(18,3) NULL,
    [Cod_NC] varchar(100) NULL,
    [Export_NC] bit NULL DEFAULT 0,
    [Total_ML] decimal(18,3) NULL,
    [Data_Conclusao] smalldatetime NULL,
    [Export_FT_FC] bit NULL DEFAULT 0,
    [CodFT_FC] varchar(100) NULL,
    [Export_GRM_FC] bit NULL DEFAULT 0,
    [CodGRM_FC] varchar(100) NULL,
    [Export_GT_FC] bit NULL DEFAULT 0,
    [CodGT_FC] varchar(100) NULL,
    [Export_GTO_FC] bit NULL DEFAULT 0,
    [CodGTO_FC] varchar(100) NULL,
    [Export_VND_FC] bit NULL DEFAULT 0,
    [CodVND_FC] varchar(100) NULL,
    [Hash] varchar(200) NULL,
    [InvoiceStatus] varchar(1) NULL DEFAULT 'N',
    [HashControl] varchar(50) NULL,
    [Contencioso] bit NULL DEFAULT 0,
    [VPendente] decimal(18,3) NULL,
    [DataVencimento] datetime NULL,
    [Export_XML] bit NULL DEFAULT 0,
    [RIsencao] varchar(150) NULL,
    [NIF] varchar(20) NULL,
    [SentAT] bit NULL DEFAULT 0,
    [Serie] varchar(50) NULL,
    [ATDocCodeID] varchar(200) NULL,
    [Percent_Retencao] decimal(18,2) NULL,
    [Valor_Retencao] decimal(18,2) NULL,
    [Total_Sem_Retencao] decimal(18,2) NULL,
    [Cambio] decimal(18,3) NULL,
    [Moeda] varchar(3) NULL,
    [MoedaSec] varchar(3) NULL,
    [intNumero] bigint NULL,
    [Cond_Pagamento] varchar(100) NULL,
    [InEdit] bit NULL DEFAULT 0,
    [DataPago] smalldatetime NULL,
    [PagoPor] varchar(255) NULL,
    [CodPagamento] varchar(255) NULL,
    [Taxa_Iva] varchar(255) NULL,
    [TipoDespesa] varchar(255) NULL,
    [Sinal] image NULL,
    [EstOrcamento] varchar(255) NULL,
    [Cod_Contacto] varchar(255) NULL,
    [Referencia_MB] varchar(255) NULL,
    [Zona_Cliente] int NULL,
    [IMG] varchar(255) NULL,
    [HashText] varchar(255) NULL,
    [RSHA1] varchar(40) NULL,
    [Export_FTA] bit NULL DEFAULT 0,
    [CodFTA] varchar(100) NULL,
    [Export_NTCA] bit NULL DEFAULT 0,
    [CodNTCA] varchar(100) NULL,
    [GrandTotal3D] decimal(18,3) NULL,
    [DownPaymentHeaderID] int NULL,
    [DownPaymentHeaderCode] int NULL,
    [DownPaymentBodyID] bigint NULL,
    [ATCUD] varchar(100) NULL,
    [TempCode] varchar(20) NULL,
    [AddressTo_Name] varchar(100) NULL,
    [AddressTo_Detail] varchar(160) NULL,
    [AddressTo_City] varchar(100) NULL,
    [AddressTo_PostalCode] varchar(16) NULL,
    [AddressTo_Country] varchar(2) NULL,
    [CodFR] varchar(100) NULL,
    [Export_FR] bit NULL DEFAULT 0,
    [Extenso] varchar(128) NULL,
    [BLOQUEIA_EXPORTACOES] bit NULL DEFAULT 0,
    [InEditUser] varchar(50) NULL,
    [InEditDev] varchar(100) NULL,
    [InEditDateTime] datetime NULL,
    [Data_Inicio] smalldatetime NULL,
    [CodNC] varchar(100) NULL
);
GO

CREATE TABLE [dbo].[DOCUMENTO_LN] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [Cod_Prod] varchar(30) NULL,
    [Quantidade] decimal(10,3) NULL,
    [Largura] int NULL,
    [Altura] int NULL,
    [CBarras] varchar(100) NULL,
    [Area] decimal(18,3) NULL,
    [Peso_Unit] decimal(18,3) NULL,
    [Peso_TL] decimal(18,3) NULL,
    [CodWork] int NULL,
    [Notas] varchar(160) NULL,
    [TpProd] varchar(3) NULL,
    [CaixaDp] varchar(30) NULL,
    [Cod_Prod_Dp] varchar(30) NULL,
    [CaixaTrp] varchar(30) NULL,
    [Cod_Prod_Trp] varchar(30) NULL,
    [Descricao] varchar(250) NULL,
    [ArestaMM] int NULL,
    [Area_Unit] decimal(18,3) NULL,
    [Preco_M2] decimal(18,3) NULL,
    [Preco_Unit] decimal(18,3) NULL,
    [Descontos] decimal(18,3) NULL,
    [Preco_Total] decimal(18,3) NULL,
    [Desconto_1] decimal(18,2) NULL,
    [Desconto_2] decimal(18,2) NULL,
    [Desconto_3] decimal(18,2) NULL,
    [NArestasLarg] int NULL,
    [NArestasAlt] int NULL,
    [Instalacao] varchar(1) NULL,
    [NPerfilAlt] int NULL,
    [NPerfilLarg] int NULL,
    [Forma] varchar(50) NULL,
    [Pronto] bit NULL DEFAULT 0,
    [Executing] bit NULL DEFAULT 0,
    [Optimizado] bit NULL DEFAULT 0,
    [Optimizado2] bit NULL DEFAULT 0,
    [Optimizado3] bit NULL DEFAULT 0,
    [Linha] int NULL,
    [AreaOptz] decimal(18,3) NULL,
    [Export_GRM] bit NULL DEFAULT 0,
    [Export_GT] bit NULL DEFAULT 0,
    [Export_GTO] bit NULL DEFAULT 0,
    [Export_OP] bit NULL DEFAULT 0,
    [Export_OPNC] bit NULL DEFAULT 0,
    [Export_OPM] bit NULL DEFAULT 0,
    [Export_FT] bit NULL DEFAULT 0,
    [Export_ORC] bit NULL DEFAULT 0,
    [Export_OPMT] bit NULL DEFAULT 0,
    [Export_NTD] bit NULL DEFAULT 0,
    [Export_NTC] bit NULL DEFAULT 0,
    [Export_VND] bit NULL DEFAULT 0,
    [CodGRM] varchar(100) NULL,
    [CodGT] varchar(100) NULL,
    [CodGTO] varchar(100) NULL,
    [CodOP] varchar(100) NULL,
    [CodOPNC] varchar(100) NULL,
    [CodOPM] varchar(100) NULL,
    [CodFT] varchar(100) NULL,
    [CodORC] varchar(100) NULL,
    [CodOPMT] varchar(100) NULL,
    [CodNTD] varchar(100) NULL,
    [CodNTC] varchar(100) NULL,
    [CodVND] varchar(100) NULL,
    [Prioritario] bit NULL DEFAULT 0,
    [Export_DEV] bit NULL DEFAULT 0,
    [Export_ENC] bit NULL DEFAULT 0,
    [Export_EMP] bit NULL DEFAULT 0,
    [CodDEV] varchar(100) NULL,
    [CodENC] varchar(100) NULL,
    [CodEMP] varchar(100) NULL,
    [QuantProduzir] int NULL,
    [ArestaMM_2] int NULL,
    [ArestaMM_3] int NULL,
    [QuantProduzido] int NULL,
    [UMedida] varchar(50) NULL,
    [Valor1] decimal(18,3) NULL,
    [Valor2] decimal(18,3) NULL,
    [Valor3] decimal(18,3) NULL,
    [PrecoBase] decimal(18,3) NULL,
    [ValorCXDP] decimal(18,3) NULL,
    [ValorCXTP] decimal(18,3) NULL,
    [PrecoManual] bit NULL DEFAULT 0,
    [Taxa_Iva] decimal(18,3) NULL,
    [Valor_Iva] decimal(18,3) NULL,
    [Referencia] varchar(50) NULL,
    [Agravamentos] bit NULL DEFAULT 0,
    [LargOpti_1] int NULL,
    [LargOpti_2] int NULL,
    [AltOpti_1] int NULL,
    [AltOpti_2] int NULL,
    [LargOpti_3] int NULL,
    [AltOpti_3] int NULL,
    [Decalado] bit NULL DEFAULT 0,
    [Area_Unit_Optz] decimal(18,3) NULL,
    [Area_Total_Optz] decimal(18,3) NULL,
    [Peso_Unit_Optz] decimal(18,3) NULL,
    [Peso_Total_Optz] decimal(18,3) NULL,
    [Cod_NC] varchar(100) NULL,
    [Export_NC] bit NULL DEFAULT 0,
    [CodFornecedor] varchar(10) NULL,
    [Export_FT_FC] bit NULL DEFAULT 0,
    [CodFT_FC] varchar(100) NULL,
    [Export_GRM_FC] bit NULL DEFAULT 0,
    [CodGRM_FC] varchar(100) NULL,
    [Export_GT_FC] bit NULL DEFAULT 0,
    [CodGT_FC] varchar(100) NULL,
    [Export_GTO_FC] bit NULL DEFAULT 0,
    [CodGTO_FC] varchar(100) NULL,
    [Export_VND_FC] bit NULL DEFAULT 0,
    [CodVND_FC] varchar(100) NULL,
    [MdCalc] varchar(3) NULL,
    [ChMdCalc] bit NULL DEFAULT 0,
    [CPrdDesc] varchar(20) NULL,
    [QtCPrd] varchar(3) NULL,
    [Quant_Seguranca] int NULL,
    [Cod_Lote] varchar(50) NULL,
    [RIsencao] varchar(150) NULL,
    [Orig_Retalhos] varchar(100) NULL,
    [VChapa] bit NULL DEFAULT 0,
    [CtrCustos] varchar(20) NULL,
    [BLOQUEIA_EXPORTACOES] bit NULL DEFAULT 0,
    [CodigoExternoClienteCbId] bigint NULL,
    [CodigoExternoClienteCbCode] varchar(50) NULL,
    [LineOrder] bigint NULL,
    [Export_FTA] bit NULL DEFAULT 0,
    [CodFTA] varchar(100) NULL,
    [Export_NTCA] bit NULL DEFAULT 0,
    [CodNTCA] varchar(100) NULL,
    [GroupedExternalCodeHeaderId] int NULL,
    [GroupedExternalCodeHeaderCode] varchar(30) NULL,
    [GroupedExternalCodeHeaderQuantity] decimal(10,3) NULL,
    [VLargura] int NULL,
    [VAltura] int NULL,
    [TaxCountryRegion] varchar(5) NULL,
    [TaxCode] varchar(10) NULL,
    [QuantProduzir_2] int NULL,
    [QuantProduzido_2] int NULL,
    [QuantProduzir_3] int NULL,
    [QuantProduzido_3] int NULL,
    [OFM_StockOut_IDs] varchar(1024) NULL,
    [OFM_StockIn] varchar(1024) NULL,
    [OFM_Garbage] varchar(1024) NULL,
    [UniqueProductID] bigint NULL,
    [UniqueProductCode] varchar(30) NULL,
    [RIsencaoCode] varchar(4) NULL,
    [Export_FR] bit NULL DEFAULT 0,
    [CodFR] varchar(100) NULL,
    [Tipo_Doc] int NULL,
    [CodNC] varchar(100) NULL,
    [DocOrigem] varchar(100) NULL,
    [Taxa_Iva_INI] decimal(18,3) NULL,
    [Valor_Iva_INI] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[DOCUMENTO_LN_LOTES] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ID_LINHA] bigint NULL,
    [ID_LOTE] bigint NULL,
    [Quant] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[DOCUMENTO_WORK_CB] (
    [Codigo] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodDocumento] varchar(20) NULL
);
GO

CREATE TABLE [dbo].[DOCUMENTO_WORK_LN] (
    [CodAuto] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodigoCB] int NULL,
    [Codwork] varchar(50) NULL,
    [Quantidade] decimal(18,3) NULL,
    [Valor] decimal(18,3) NULL,
    [CodLinhaDocumento] bigint NULL,
    [Pronto] bit NULL DEFAULT 0,
    [Executing] bit NULL DEFAULT 0,
    [CodBarras] varchar(100) NULL,
    [Preco] decimal(18,3) NULL,
    [Cod_Lote] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[DOCUMENTO_WORK_LN_2] (
    [CodAuto] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodigoCB] int NULL,
    [Codwork] varchar(50) NULL,
    [Quantidade] decimal(18,3) NULL,
    [Valor] decimal(18,3) NULL,
    [CodLinhaDocumento] bigint NULL,
    [Pronto] bit NULL DEFAULT 0,
    [Executing] bit NULL DEFAULT 0,
    [CodBarras] varchar(100) NULL,
    [Preco] decimal(18,3) NULL,
    [Cod_Lote] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[DOCUMENTO_WORK_LN_3] (
    [CodAuto] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodigoCB] int NULL,
    [Codwork] varchar(50) NULL,
    [Quantidade] decimal(18,3) NULL,
    [Valor] decimal(18,3) NULL,
    [CodLinhaDocumento] bigint NULL,
    [Pronto] bit NULL DEFAULT 0,
    [Executing] bit NULL DEFAULT 0,
    [CodBarras] varchar(100) NULL,
    [Preco] decimal(18,3) NULL,
    [Cod_Lote] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[DownPaymentBody] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [HeaderID] int NULL,
    [HeaderCode] int NULL,
    [Type] varchar(3) NULL,
    [DocumentID] bigint NULL,
    [PaymentID] bigint NULL,
    [SourceDocumentID] bigint NULL,
    [SourceDocumentCode] varchar(20) NULL,
    [DocumentCode] varchar(20) NULL,
    [Amount] decimal(18,3) NULL,
    [TaxAmount] decimal(18,3) NULL,
    [Total] decimal(18,3) NULL,
    [IsIssued] bit NULL DEFAULT 0,
    [IssueDate] datetime NULL,
    [Comments] varchar(1024) NULL,
    [Status] varchar(1) NULL,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[DownPaymentHeader] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Code] int NULL,
    [Name] varchar(100) NULL,
    [Description] varchar(255) NULL,
    [BeginDate] datetime NULL,
    [EndDate] datetime NULL,
    [CurrencyID] varchar(3) NULL,
    [CurrencyName] varchar(20) NULL,
    [SellerID] int NULL,
    [SellerCode] varchar(3) NULL,
    [SellerName] varchar(50) NULL,
    [ZoneID] int NULL,
    [ZoneName] varchar(50) NULL,
    [ConstructionID] bigint NULL,
    [ConstructionCode] varchar(20) NULL,
    [ConstructionName] varchar(50) NULL,
    [TaxID] varchar(3) NULL,
    [TaxCode] varchar(3) NULL,
    [TaxName] varchar(30) NULL,
    [TaxExemptionID] bigint NULL,
    [TaxExemptionCode] varchar(4) NULL,
    [TaxExemptionDescription] varchar(150) NULL,
    [CustomerID] bigint NULL,
    [CustomerCode] varchar(10) NULL,
    [CustomerName] varchar(100) NULL,
    [CustomerAddress] varchar(150) NULL,
    [CustomerCity] varchar(100) NULL,
    [CustomerPostalCode] varchar(15) NULL,
    [CustomerRegion] varchar(100) NULL,
    [CustomerCountryID] varchar(30) NULL,
    [CustomerCountryCode] varchar(2) NULL,
    [DownPaymentInvoiceCount] smallint NULL,
    [DownPaymentCreditNoteCount] smallint NULL,
    [InvoiceCount] smallint NULL,
    [CreditNoteCount] smallint NULL,
    [PaymentCount] smallint NULL,
    [DownPaymentInvoiceNCount] smallint NULL,
    [DownPaymentCreditNoteNCount] smallint NULL,
    [InvoiceNCount] smallint NULL,
    [CreditNoteNCount] smallint NULL,
    [PaymentNCount] smallint NULL,
    [DownPaymentInvoiceACount] smallint NULL,
    [DownPaymentCreditNoteACount] smallint NULL,
    [InvoiceACount] smallint NULL,
    [CreditNoteACount] smallint NULL,
    [PaymentACount] smallint NULL,
    [DownPaymentInvoiceTaxAmount] decimal(18,3) NULL,
    [DownPaymentCreditNoteTaxAmount] decimal(18,3) NULL,
    [InvoiceTaxAmount] decimal(18,3) NULL,
    [CreditNoteTaxAmount] decimal(18,3) NULL,
    [PaymentTaxAmount] decimal(18,3) NULL,
    [DownPaymentInvoiceAmount] decimal(18,3) NULL,
    [DownPaymentCreditNoteAmount] decimal(18,3) NULL,
    [InvoiceAmount] decimal(18,3) NULL,
    [CreditNoteAmount] decimal(18,3) NULL,
    [PaymentAmount] decimal(18,3) NULL,
    [DownPaymentInvoiceTotal] decimal(18,3) NULL,
    [DownPaymentCreditNoteTotal] decimal(18,3) NULL,
    [InvoiceTotal] decimal(18,3) NULL,
    [CreditNoteTotal] decimal(18,3) NULL,
    [PaymentTotal] decimal(18,3) NULL,
    [Comments] varchar(3072) NULL,
    [Status] varchar(1) NULL,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[DxfDraw] (
    [Id] bigint NOT NULL PRIMARY KEY,
    [MoveToOrigin] bit NULL DEFAULT 0,
    [MarginX1] decimal(6,3) NULL,
    [MarginY1] decimal(6,3) NULL,
    [MarginX2] decimal(6,3) NULL,
    [MarginY2] decimal(6,3) NULL,
    [Name] varchar(60) NULL,
    [Filename] varchar(64) NULL,
    [FilePath] varchar(255) NULL,
    [X1] decimal(8,3) NULL,
    [Y1] decimal(8,3) NULL,
    [X2] decimal(8,3) NULL,
    [Y2] decimal(8,3) NULL,
    [Width] decimal(8,3) NULL,
    [Height] decimal(8,3) NULL,
    [ShapesCount] smallint NULL,
    [ShapeLinesCount] smallint NULL,
    [ShapePolylinesCount] smallint NULL,
    [ShapePolylinesLinesCount] smallint NULL,
    [ShapeCirclesCount] smallint NULL,
    [ShapeArcsCount] smallint NULL,
    [FileData] varchar(max) NULL,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[DxfDrawDetail] (
    [Id] decimal(18,3) NOT NULL PRIMARY KEY,
    [DxfDrawId] bigint NULL,
    [DxfDrawDetailPolylineId] decimal(18,3) NULL,
    [Type] char(1) NULL,
    [InternalId] decimal(18,3) NULL,
    [PolylineLinesCount] smallint NULL,
    [X1] decimal(18,3) NULL,
    [Y1] decimal(18,3) NULL,
    [X2] decimal(18,3) NULL,
    [Y2] decimal(18,3) NULL,
    [X] decimal(18,3) NULL,
    [Y] decimal(18,3) NULL,
    [Radius] decimal(18,3) NULL,
    [StartAngle] decimal(18,3) NULL,
    [StopAngle] decimal(18,3) NULL,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[EMPRESA] (
    [AuditFileVersion] varchar(50) NULL,
    [CompanyID] varchar(50) NOT NULL PRIMARY KEY,
    [TaxRegistrationNumber] varchar(50) NULL,
    [TaxAccountingBasis] varchar(50) NULL,
    [CompanyName] varchar(100) NULL,
    [CompanyAddress] varchar(150) NULL,
    [BuildingNumber] varchar(50) NULL,
    [StreetName] varchar(150) NULL,
    [AddressDetail] varchar(150) NULL,
    [City] varchar(100) NULL,
    [PostalCode] varchar(50) NULL,
    [Region] varchar(100) NULL,
    [Country] varchar(100) NULL,
    [FiscalYear] varchar(50) NULL,
    [StartDate] varchar(50) NULL,
    [EndDate] varchar(50) NULL,
    [CurrencyCode] varchar(50) NULL,
    [DateCreated] varchar(50) NULL,
    [ProductID] varchar(50) NULL,
    [ProductVersion] varchar(50) NULL,
    [HeaderComment] varchar(50) NULL,
    [Telephone] varchar(50) NULL,
    [Fax] varchar(50) NULL,
    [Email] varchar(50) NULL,
    [Website] varchar(50) NULL,
    [TaxEntity] varchar(20) NULL,
    [HashControl] varchar(50) NULL,
    [Faz_Retencao] bit NULL DEFAULT 0
);
GO

CREATE TABLE [dbo].[ESTORCAMENTOS] (
    [Estado] varchar(100) NULL,
    [Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY
);
GO

CREATE TABLE [dbo].[FABRICANTES_MAQUINAS] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[FORNECEDORES] (
    [Morada] varchar(150) NULL,
    [Localidade] varchar(100) NULL,
    [Cod_Postal] varchar(15) NULL,
    [Cidade] varchar(100) NULL,
    [Distrito] varchar(100) NULL,
    [Email] varchar(300) NULL,
    [Telefone_1] varchar(100) NULL,
    [Telefone_2] varchar(100) NULL,
    [Telemovel] varchar(100) NULL,
    [Fax] varchar(100) NULL,
    [NIF] varchar(20) NULL,
    [Data_Criacao] smalldatetime NULL,
    [Criado_por] varchar(50) NULL,
    [Pais] varchar(30) NULL,
    [Moeda] varchar(3) NULL,
    [Pagamento] varchar(3) NULL,
    [Dia_Pagamento] smallint NULL,
    [Activo] bit NULL DEFAULT 0,
    [Nome_Banco] varchar(30) NULL,
    [NIB] varchar(25) NULL,
    [Morada_Banco] varchar(100) NULL,
    [Localidade_Banco] varchar(50) NULL,
    [Cod_Postal_Banco] varchar(15) NULL,
    [Distrito_Banco] varchar(50) NULL,
    [Regime_IVA] varchar(3) NULL,
    [Serie_Facturas] varchar(1) NULL,
    [NCopias] tinyint NULL,
    [Desconto_PP] decimal(18,3) NULL,
    [Percent_IRS_Serie_A] decimal(18,3) NULL,
    [IBAN] varchar(50) NULL,
    [SWIFT] varchar(50) NULL,
    [Nacional] bit NULL DEFAULT 0,
    [Estrangeiro] bit NULL DEFAULT 0,
    [Desconto_1] decimal(18,3) NULL,
    [Desconto_2] decimal(18,3) NULL,
    [Desconto_3] decimal(18,3) NULL,
    [Codigo_Manual] varchar(10) NULL,
    [Contacto] varchar(100) NULL,
    [www] varchar(100) NULL,
    [FornecedorPP] bit NULL DEFAULT 0,
    [Nome] varchar(150) NULL,
    [Codigo] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SelfBillingIndicator] int NULL,
    [RIsencao] varchar(150) NULL,
    [observ2] varchar(250) NULL,
    [observ3] varchar(250) NULL,
    [Percent_Retencao] decimal(18,3) NULL,
    [Observacoes] varchar(1000) NULL,
    [RIsencaoCode] varchar(4) NULL
);
GO

CREATE TABLE [dbo].[FUNCIONARIOS] (
    [Codigo] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Departamento] varchar(3) NULL,
    [Nome] varchar(50) NULL,
    [Apelido] varchar(30) NULL,
    [User_Pass] varchar(128) NULL,
    [Morada] varchar(50) NULL,
    [Localidade] varchar(50) NULL,
    [Cod_Postal] varchar(50) NULL,
    [Cidade] varchar(50) NULL,
    [Distrito] varchar(50) NULL,
    [Email] varchar(50) NULL,
    [Telefone] varchar(50) NULL,
    [Telemovel] varchar(50) NULL,
    [NIF] varchar(50) NULL,
    [Data_Criacao] datetime NULL,
    [Criado_por] varchar(50) NULL,
    [IRS_IRC] float NULL,
    [Activo] bit NULL DEFAULT 0,
    [Nome_Banco] varchar(50) NULL,
    [NIB] varchar(50) NULL,
    [Morada_Banco] varchar(50) NULL,
    [Localidade_Banco] varchar(50) NULL,
    [Cod_Postal_Banco] varchar(50) NULL,
    [Distrito_Banco] varchar(50) NULL,
    [Vendedor] bit NULL DEFAULT 0,
    [Comissao_1] float NULL,
    [Comissao_2] float NULL,
    [Metodo_Comissao_1] tinyint NULL,
    [Metodo_Comissao_2] tinyint NULL,
    [Metodo_Comissao_3] tinyint NULL,
    [Alt_Percent_comissao_1] bit NULL DEFAULT 0,
    [Alt_Percent_comissao_2] bit NULL DEFAULT 0,
    [Alt_Percent_comissao_3] bit NULL DEFAULT 0,
    [Calc_Base_Comissao_1] bit NULL DEFAULT 0,
    [Calc_Base_Comissao_2] bit NULL DEFAULT 0,
    [Grupo_Clientes] tinyint NULL,
    [Sec_Code] varchar(128) NULL,
    [User_Level] tinyint NULL,
    [NSS] varchar(50) NULL,
    [Foto] image NULL,
    [CodContabilistico] varchar(50) NULL,
    [Descricao] varchar(20) NULL,
    [SMTP] varchar(150) NULL,
    [SmtpPort] smallint NULL,
    [SmtpSsl] bit NULL DEFAULT 0,
    [BccEmail] varchar(150) NULL,
    [UserName] varchar(150) NULL,
    [UserPass] varchar(50) NULL,
    [HasEmailAccount] bit NULL DEFAULT 0
);
GO

CREATE TABLE [dbo].[GroupedExternalCodeBody] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [HeaderID] int NULL,
    [HeaderCode] varchar(30) NULL,
    [ExternalCodeID] bigint NULL,
    [ExternalCodeCode] varchar(50) NULL,
    [Quantity] decimal(10,3) NULL
);
GO

CREATE TABLE [dbo].[GroupedExternalCodeHeader] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Code] varchar(30) NULL,
    [ClientID] bigint NULL,
    [ClientCode] varchar(10) NULL,
    [Description] varchar(255) NULL,
    [HasAmount] bit NULL DEFAULT 0,
    [Amount] decimal(10,2) NULL,
    [ExtraServiceProductID] bigint NULL,
    [ExtraServiceProductCode] varchar(30) NULL,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[GroupedProductBody] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [HeaderID] int NULL,
    [ProductType] varchar(2) NULL,
    [Width] int NULL,
    [Height] int NULL,
    [EdgesWidthNumber] smallint NULL,
    [EdgesHeightNumber] smallint NULL,
    [Quantity] decimal(10,3) NULL,
    [Notes] varchar(160) NULL,
    [Position] smallint NULL,
    [ChildsCount] smallint NULL,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[GroupedProductDetail] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [BodyID] int NULL,
    [HeaderID] int NULL,
    [ProductCode] varchar(30) NULL,
    [ProductType] varchar(2) NULL,
    [Position] smallint NULL,
    [ChildsCount] smallint NULL,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[GroupedProductHeader] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Code] varchar(30) NULL,
    [Description] varchar(200) NULL,
    [Comments] varchar(255) NULL,
    [ChildsCount] smallint NULL,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[GroupedProductWork] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [DetailID] int NULL,
    [BodyID] int NULL,
    [HeaderID] int NULL,
    [WorkID] bigint NULL,
    [WorkCode] varchar(50) NULL,
    [Quantity] decimal(10,3) NULL,
    [Position] smallint NULL,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[GRUPOS_CLIENTES] (
    [Codigo] tinyint IDENTITY(1,1) NOT NULL CONSTRAINT [PK__GRUPOS_CLIENTES__7C8480AE] PRIMARY KEY,
    [Descricao] varchar(20) NULL
);
GO

CREATE TABLE [dbo].[GRUPOS_TRABALHOS] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[ImageDocQRCode] (
    [ID] varchar(20) NOT NULL PRIMARY KEY,
    [DocumentID] bigint NULL,
    [CustomerPaymentID] bigint NULL,
    [Code] varchar(20) NULL,
    [QRCodeMessage] varchar(max) NULL,
    [QRCodeImage] image NULL
);
GO

CREATE TABLE [dbo].[ImagemEmpresa] (
    [Empresa] varchar(100) NOT NULL PRIMARY KEY,
    [Logotipo] image NULL,
    [ImagemDoc] image NULL
);
GO

CREATE TABLE [dbo].[Imagens_Documento] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Id_Documento] bigint NULL,
    [Imagem] image NULL,
    [Ficheiro] varchar(255) NULL,
    [FileType] varchar(10) NULL
);
GO

CREATE TABLE [dbo].[IMAGENS_LINHA] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Id_Linha] bigint NULL,
    [Imagem] image NULL
);
GO

CREATE TABLE [dbo].[IMAGENS_PAGAMENTOS] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Id_Documento] varchar(20) NULL,
    [Imagem] image NULL,
    [Ficheiro] varchar(255) NULL,
    [FileType] varchar(10) NULL
);
GO

CREATE TABLE [dbo].[IMAGENS_RECEBIMENTOS] (
    [Id] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Id_Documento] bigint NULL,
    [Imagem] image NULL,
    [Ficheiro] varchar(150) NULL,
    [FileType] varchar(10) NULL
);
GO

CREATE TABLE [dbo].[IMAGENS_TALOES_DEPOSITO] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Id_Documento] varchar(20) NULL,
    [Imagem] image NULL,
    [Ficheiro] varchar(255) NULL,
    [FileType] varchar(10) NULL
);
GO

CREATE TABLE [dbo].[ISENCOES_IVA] (
    [ID] bigint IDENTITY(1,1) NOT NULL CONSTRAINT [PK_ISENCOES_IVA] PRIMARY KEY,
    [Codigo] varchar(4) NULL,
    [Mencao_Doc] varchar(150) NULL,
    [Norma] varchar(400) NULL,
    [BeginDate] datetime NULL,
    [ExpirationDate] datetime NULL,
    [IsActive] bit NULL DEFAULT 0
);
GO

CREATE TABLE [dbo].[LETRAS_CB] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(50) NULL,
    [DataLetra] smalldatetime NULL,
    [DataVencimento] smalldatetime NULL,
    [Valor] decimal(18,3) NULL,
    [Banco] varchar(100) NULL,
    [Cliente] varchar(150) NULL,
    [Criado] varchar(150) NULL,
    [Modificado] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[LETRAS_FOR_CB] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(50) NULL,
    [DataLetra] smalldatetime NULL,
    [DataVencimento] smalldatetime NULL,
    [Valor] decimal(18,3) NULL,
    [Banco] varchar(100) NULL,
    [Fornecedor] varchar(150) NULL,
    [Criado] varchar(150) NULL,
    [Modificado] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[LETRAS_FOR_LN] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ID_CB] bigint NULL,
    [Codigo] varchar(50) NULL,
    [DataLetra] smalldatetime NULL,
    [DataVencimento] smalldatetime NULL,
    [Valor] decimal(18,2) NULL,
    [NumCheque] varchar(50) NULL,
    [DataCheque] smalldatetime NULL,
    [BancoCheque] varchar(100) NULL,
    [ValorCheque] decimal(18,2) NULL
);
GO

CREATE TABLE [dbo].[LETRAS_LN] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ID_CB] bigint NULL,
    [Codigo] varchar(50) NULL,
    [DataLetra] smalldatetime NULL,
    [DataVencimento] smalldatetime NULL,
    [Valor] decimal(18,3) NULL,
    [NumCheque] varchar(50) NULL,
    [DataCheque] smalldatetime NULL,
    [BancoCheque] varchar(100) NULL,
    [ValorCheque] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[Lic] (
    [Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [App] varchar(50) NULL,
    [Usr] varchar(100) NULL,
    [Lic] varchar(255) NULL,
    [SNr] varchar(100) NULL,
    [Dev] char(40) NULL,
    [UId] varchar(100) NULL,
    [CIn] datetime NULL,
    [Params] varchar(max) NULL
);
GO

CREATE TABLE [dbo].[LINHA_MAQUINAS] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] varchar(50) NULL,
    [Fabricante] bigint NULL,
    [Maquina] bigint NULL,
    [Pasta_OPT] varchar(300) NULL,
    [Predefinicao] bit NULL DEFAULT 0,
    [Posicao_Chapa] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[LOTES_CB] (
    [Cod_Lote] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Data] smalldatetime NULL,
    [Optz] bit NULL DEFAULT 0,
    [Cod_Produto] varchar(30) NULL,
    [Cortado] bit NULL DEFAULT 0,
    [Stock] bit NULL DEFAULT 0,
    [Codigos_chp] varchar(100) NULL,
    [CodFornecedor] varchar(10) NULL,
    [ParentID] int NULL,
    [Retalhos] varchar(100) NULL
);
GO

CREATE TABLE [dbo].[LOTES_LN] (
    [Cod_Auto] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Cod_Lote] int NULL,
    [Cod_OP] varchar(20) NULL,
    [Cod_Linha] varchar(50) NULL,
    [Med_X] decimal(10,2) NULL,
    [Med_Y] decimal(10,2) NULL,
    [Quantidade] int NULL,
    [CodForma] varchar(50) NULL,
    [Quant_Seguranca] int NULL,
    [IQuantidade] int NULL,
    [IQuant_Seguranca] int NULL
);
GO

CREATE TABLE [dbo].[Lotes_Opt_Lotes_Internos] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Cod_Lote] varchar(50) NULL,
    [ID_Lote_Interno] varchar(50) NULL,
    [IsDeleted] bit NULL DEFAULT 0,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[Lotes_Tempera_CB] (
    [Cod_Lote] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Ordens] varchar(300) NULL,
    [Tipo_Vidro] varchar(50) NULL,
    [Espessura] int NULL,
    [N_Vidros] int NULL,
    [M2] decimal(18,2) NULL,
    [Pronto] bit NULL DEFAULT 0,
    [Horas] decimal(18,2) NULL,
    [Data] smalldatetime NULL
);
GO

CREATE TABLE [dbo].[Lotes_Tempera_LN] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ID_Lote] bigint NULL,
    [Ordem] varchar(50) NULL,
    [Tipo_Vidro] varchar(50) NULL,
    [Quantidade] int NULL,
    [Largura] int NULL,
    [Altura] int NULL,
    [M2] decimal(18,2) NULL
);
GO

CREATE TABLE [dbo].[LOTES_TEMP_CB] (
    [Cod_Lote] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Cod_Produto] varchar(30) NULL,
    [Data] smalldatetime NULL,
    [Optz] bit NULL DEFAULT 0,
    [Cortado] bit NULL DEFAULT 0,
    [Stock] bit NULL DEFAULT 0,
    [Codigos_chp] varchar(100) NULL,
    [CodFornecedor] varchar(10) NULL,
    [Utilizador] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[LOTES_TEMP_LN] (
    [Cod_Auto] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Cod_Lote] int NULL,
    [Cod_OP] varchar(20) NULL,
    [Cod_Linha] varchar(50) NULL,
    [Med_X] decimal(18,3) NULL,
    [Med_Y] decimal(18,3) NULL,
    [Quantidade] int NULL,
    [CodForma] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[MAQUINAS] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo_Fabricante] bigint NULL,
    [Modelo] varchar(50) NULL,
    [Comunicacao] varchar(50) NULL,
    [Max_Chapa_X] int NULL,
    [Max_Chapa_Y] int NULL,
    [N_Niveis] int NULL,
    [Posicao_Chapa] varchar(50) NULL,
    [Corte_Maximo] int NULL
);
GO

CREATE TABLE [dbo].[MODO_CALCULO] (
    [Cod_Modo] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] varchar(50) NULL,
    [Unid] varchar(5) NULL
);
GO

CREATE TABLE [dbo].[Modulos] (
    [Modulo1] bit NULL DEFAULT 0,
    [Modulo1A] bit NULL DEFAULT 0,
    [Modulo1B] bit NULL DEFAULT 0,
    [Modulo1C] bit NULL DEFAULT 0,
    [Modulo2] bit NULL DEFAULT 0,
    [Modulo3] bit NULL DEFAULT 0,
    [Modulo4] bit NULL DEFAULT 0,
    [Modulo5] bit NULL DEFAULT 0,
    [Modulo6] bit NULL DEFAULT 0,
    [AssTelefone] bit NULL DEFAULT 0,
    [AssRemota] bit NULL DEFAULT 0,
    [UpdatesAnuais] bit NULL DEFAULT 0,
    [Certificacao2011] bit NULL DEFAULT 0,
    [CertificacaoAbril2012] bit NULL DEFAULT 0,
    [Descricao1] varchar(300) NULL,
    [Descricao2] varchar(300) NULL,
    [Descricao3] varchar(300) NULL,
    [Descricao4] varchar(300) NULL,
    [Descricao5] varchar(300) NULL,
    [Descricao6] varchar(300) NULL,
    [Descricao7] varchar(300) NULL,
    [Descricao8] varchar(300) NULL,
    [Descricao9] varchar(300) NULL,
    [Descricao10] varchar(300) NULL,
    [Descricao11] varchar(300) NULL,
    [Descricao12] varchar(300) NULL,
    [Descricao13] varchar(300) NULL,
    [Descricao14] varchar(300) NULL,
    [GuiasAT] bit NULL DEFAULT 0,
    [Descricao15] varchar(300) NULL,
    [MaquinasC] bit NULL DEFAULT 0,
    [Descricao16] varchar(300) NULL,
    [Modulo3A] bit NULL DEFAULT 0,
    [Modulo3B] bit NULL DEFAULT 0,
    [Descricao3A] varchar(300) NULL,
    [Descricao3B] varchar(300) NULL,
    [Modulo1D] bit NULL DEFAULT 0,
    [Descricao1D] varchar(300) NULL,
    [Id] int NOT NULL PRIMARY KEY,
    [Modulo1E] bit NULL DEFAULT 0,
    [Descricao1E] varchar(300) NULL,
    [Hash] varchar(1024) NULL
);
GO

CREATE TABLE [dbo].[MOLDES_CB] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Imagem] image NULL,
    [Descricao] varchar(100) NULL
);
GO

CREATE TABLE [dbo].[MOLDES_LN] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodigoCB] bigint NULL,
    [Imagem] image NULL,
    [Descricao] varchar(100) NULL,
    [Campos] varchar(160) NULL,
    [Desactivado] bit NULL DEFAULT 0
);
GO

CREATE TABLE [dbo].[NEW_TRANSFORM_CB] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(50) NOT NULL,
    [Descricao] varchar(50) NULL,
    [MdCalculo] int NULL,
    [TipoTR] varchar(50) NULL,
    [Modificado] varchar(50) NULL,
    [Automatico] bit NULL DEFAULT 0,
    [PAgravar] bit NULL DEFAULT 0,
    [Automatico_DP] bit NULL DEFAULT 0,
    [ID_TB_Precos] bigint NULL,
    [HasArestasOmissao] bit NULL DEFAULT 0,
    [NArestasAlt] tinyint NULL,
    [NArestasLarg] tinyint NULL,
    [ArestaMM] tinyint NULL,
    [ArestaMM_2] tinyint NULL,
    [ArestaMM_3] tinyint NULL
);
GO

CREATE TABLE [dbo].[NEW_TRANSFORM_LN] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodigoCB] bigint NOT NULL,
    [Espessura_Min] int NULL,
    [Espessura_Max] int NULL,
    [Valor] decimal(18,3) NULL,
    [Descricao] varchar(50) NULL,
    [CodProduto] varchar(30) NULL,
    [ID_TB_Precos] int NULL,
    [Categoria] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[OBRAS] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(20) NULL,
    [Titulo] varchar(50) NULL,
    [Descricao] varchar(250) NULL,
    [Responsavel] varchar(100) NULL,
    [Data_Inicio] smalldatetime NULL,
    [Data_Conclusao] smalldatetime NULL,
    [Fechada] bit NULL DEFAULT 0,
    [CodManual] varchar(20) NULL
);
GO

CREATE TABLE [dbo].[ON_USERS2] (
    [Utilizador] varchar(20) NULL
);
GO

CREATE TABLE [dbo].[OptCNC] (
    [ID] int NOT NULL PRIMARY KEY,
    [Filename] varchar(255) NULL,
    [CNC] varchar(max) NULL
);
GO

CREATE TABLE [dbo].[Optimizacoes] (
    [ID_Lote] varchar(50) NOT NULL PRIMARY KEY,
    [Rendimento_Global] decimal(18,3) NULL,
    [N_Chapas] decimal(18,3) NULL,
    [N_Total_Vidros] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[PAGAMENTOS_COMISSOES_CB] (
    [Id] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Vendedor] varchar(100) NULL,
    [Data] smalldatetime NULL,
    [Valor_Total] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[PAGAMENTOS_COMISSOES_LN] (
    [Id] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [CodRec] varchar(20) NULL,
    [Valor] decimal(18,3) NULL,
    [Data] smalldatetime NULL,
    [Percentagem] decimal(18,3) NULL,
    [Comissao] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[PAGAMENTO_AUTO_CLI_CB] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(20) NULL,
    [Data_Emissao] datetime NULL,
    [Nome_Cliente] varchar(100) NULL,
    [Cheque] bit NULL DEFAULT 0,
    [Num_Cheque] varchar(50) NULL,
    [Banco] varchar(100) NULL,
    [Numerario] bit NULL DEFAULT 0,
    [Transferencia] bit NULL DEFAULT 0,
    [Num_Conta_Trf] varchar(50) NULL,
    [Letras] bit NULL DEFAULT 0,
    [OPrinted] bit NULL DEFAULT 0,
    [Valor_Pagamento] decimal(18,3) NULL,
    [Extenso] varchar(160) NULL,
    [Desconto] decimal(18,3) NULL,
    [GrandTotal] decimal(18,3) NULL,
    [Debito] bit NULL DEFAULT 0,
    [ENCCONTAS] bit NULL DEFAULT 0,
    [DescPercent] bit NULL DEFAULT 0,
    [DataCheque] smalldatetime NULL,
    [Cod_Cliente] varchar(10) NULL,
    [Credito] decimal(18,3) NULL,
    [Cod_Letra] varchar(100) NULL,
    [CreditoAnterior] decimal(18,3) NULL,
    [VAtribuido] decimal(18,3) NULL,
    [PgPConta] bit NULL DEFAULT 0,
    [ExportCont] bit NULL DEFAULT 0,
    [Documentos] varchar(1500) NULL,
    [Criado] varchar(100) NULL,
    [Modificado] varchar(100) NULL,
    [NaoReconciliado] decimal(18,3) NULL,
    [Depositado] bit NULL DEFAULT 0,
    [Multibanco] bit NULL DEFAULT 0,
    [PaymentStatus] char(1) NULL DEFAULT 'N',
    [PaymentStatusDate] datetime NULL,
    [PaymentStatusReason] varchar(255) NULL,
    [PaymentStatusSource] char(1) NULL,
    [PaymentStatusSourceID] varchar(50) NULL,
    [ATCUD] varchar(100) NULL,
    [DownPaymentHeaderID] int NULL,
    [DownPaymentHeaderCode] int NULL,
    [DownPaymentBodyID] bigint NULL
);
GO

CREATE TABLE [dbo].[PAGAMENTO_AUTO_CLI_LN] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [Cod_Recibo] varchar(50) NULL,
    [Valor_Recibo] decimal(18,3) NULL,
    [Data_Pagamento] smalldatetime NULL,
    [VDesconto] decimal(18,3) NULL,
    [VPago] decimal(18,3) NULL,
    [VPendente] decimal(18,3) NULL,
    [VRemanescente] decimal(18,3) NULL,
    [QRCode_I1] varchar(5) NULL,
    [QRCode_I2] decimal(18,3) NULL,
    [QRCode_I3] decimal(18,3) NULL,
    [QRCode_I4] decimal(18,3) NULL,
    [QRCode_I5] decimal(18,3) NULL,
    [QRCode_I6] decimal(18,3) NULL,
    [QRCode_I7] decimal(18,3) NULL,
    [QRCode_I8] decimal(18,3) NULL,
    [QRCode_J1] varchar(5) NULL,
    [QRCode_J2] decimal(18,3) NULL,
    [QRCode_J3] decimal(18,3) NULL,
    [QRCode_J4] decimal(18,3) NULL,
    [QRCode_J5] decimal(18,3) NULL,
    [QRCode_J6] decimal(18,3) NULL,
    [QRCode_J7] decimal(18,3) NULL,
    [QRCode_J8] decimal(18,3) NULL,
    [QRCode_K1] varchar(5) NULL,
    [QRCode_K2] decimal(18,3) NULL,
    [QRCode_K3] decimal(18,3) NULL,
    [QRCode_K4] decimal(18,3) NULL,
    [QRCode_K5] decimal(18,3) NULL,
    [QRCode_K6] decimal(18,3) NULL,
    [QRCode_K7] decimal(18,3) NULL,
    [QRCode_K8] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[PAGAMENTO_AUTO_FORN_CB] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(20) NULL,
    [Data_Emissao] datetime NULL,
    [Nome_Fornecedor] varchar(100) NULL,
    [Cheque] bit NULL DEFAULT 0,
    [Num_Cheque] varchar(50) NULL,
    [Banco] varchar(100) NULL,
    [Numerario] bit NULL DEFAULT 0,
    [Transferencia] bit NULL DEFAULT 0,
    [Num_Conta_Trf] varchar(50) NULL,
    [Letras] bit NULL DEFAULT 0,
    [OPrinted] bit NULL DEFAULT 0,
    [Valor_Pagamento] decimal(18,3) NULL,
    [Extenso] varchar(160) NULL,
    [Desconto] decimal(18,3) NULL,
    [GrandTotal] decimal(18,3) NULL,
    [Debito] bit NULL DEFAULT 0,
    [ENCCONTAS] bit NULL DEFAULT 0,
    [DescPercent] bit NULL DEFAULT 0,
    [DataCheque] smalldatetime NULL,
    [Cod_Fornecedor] varchar(10) NULL,
    [Credito] decimal(18,3) NULL,
    [Cod_Letra] varchar(100) NULL,
    [CreditoAnterior] decimal(18,3) NULL,
    [VAtribuido] decimal(18,3) NULL,
    [PgPConta] bit NULL DEFAULT 0,
    [ExportCont] bit NULL DEFAULT 0,
    [Documentos] varchar(1500) NULL,
    [Criado] varchar(100) NULL,
    [Modificado] varchar(100) NULL,
    [NaoReconciliado] decimal(18,3) NULL,
    [Multibanco] bit NULL DEFAULT 0,
    [PaymentStatus] char(1) NULL DEFAULT 'N',
    [PaymentStatusDate] datetime NULL,
    [PaymentStatusReason] varchar(255) NULL,
    [PaymentStatusSource] char(1) NULL,
    [PaymentStatusSourceID] varchar(50) NULL,
    [ATCUD] varchar(100) NULL
);
GO

CREATE TABLE [dbo].[PAGAMENTO_AUTO_FORN_LN] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [Cod_Fact_For] varchar(20) NULL,
    [Cod_Recibo] varchar(20) NULL,
    [Valor_Recibo] decimal(18,3) NULL,
    [Data_Pagamento] smalldatetime NULL,
    [VDesconto] decimal(18,3) NULL,
    [VPago] decimal(18,3) NULL,
    [VPendente] decimal(18,3) NULL,
    [VRemanescente] decimal(18,3) NULL,
    [CodDocFor] varchar(50) NULL,
    [DataDocFor] datetime NULL
);
GO

CREATE TABLE [dbo].[PAISES] (
    [Bandeira] varchar(250) NULL,
    [Nome] varchar(30) NOT NULL PRIMARY KEY,
    [ISO] varchar(2) NULL,
    [Abrv] varchar(10) NULL
);
GO

CREATE TABLE [dbo].[PERFIL_VD_DOCUMENTO] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [Quant_A] int NULL,
    [Med_A] decimal(18,2) NULL,
    [Quant_B] int NULL,
    [Med_B] decimal(18,2) NULL,
    [Quant_C] int NULL,
    [Med_C] decimal(18,2) NULL,
    [Quant_D] int NULL,
    [Med_D] decimal(18,2) NULL,
    [Cod_Perfil] varchar(30) NULL,
    [Corte_Recto] bit NULL DEFAULT 0,
    [Corte_Inclinado] bit NULL DEFAULT 0,
    [Cruzeta] decimal(18,2) NULL,
    [Med_ACt] decimal(18,2) NULL,
    [Med_BCt] decimal(18,2) NULL,
    [Med_CCt] decimal(18,2) NULL,
    [Med_DCt] decimal(18,2) NULL
);
GO

CREATE TABLE [dbo].[Piece] (
    [ID_Piece] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Id_SheetInfo] int NULL,
    [Num] int NULL,
    [TopX] int NULL,
    [TopY] int NULL,
    [BottomX] int NULL,
    [BottomY] int NULL,
    [DemandIndex] int NULL,
    [ExternalIndex] int NULL,
    [ID_Lote] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[PRGPWDS] (
    [Codigo] varchar(50) NOT NULL PRIMARY KEY,
    [Password] varchar(128) NULL
);
GO

CREATE TABLE [dbo].[PRODUTOS] (
    [Cod_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(30) NULL,
    [Descricao] varchar(100) NULL,
    [Categoria] varchar(50) NULL,
    [Tipo_Prod_1] bit NULL DEFAULT 0,
    [Tipo_Prod_2] bit NULL DEFAULT 0,
    [Tipo_Prod_3] bit NULL DEFAULT 0,
    [Tipo_Prod_4] bit NULL DEFAULT 0,
    [Tipo_Prod_5] bit NULL DEFAULT 0,
    [Tipo_Prod_6] bit NULL DEFAULT 0,
    [Peso] float NULL,
    [Cor] varchar(20) NULL,
    [Espessura] float NULL,
    [Recorte_X1] float NULL,
    [Recorte_Y1] float NULL,
    [Recorte_X2] float NULL,
    [Recorte_Y2] float NULL,
    [Distancia_Min] float NULL,
    [Molatura] float NULL,
    [Transv_X] float NULL,
    [Transv_Y] float NULL,
    [Desperdicio_X] float NULL,
    [Desperdicio_Y] float NULL,
    [Rec_Aut_Form] float NULL,
    [Ang_Rec_Aut] int NULL,
    [Armazem] varchar(50) NULL,
    [Cavalete] varchar(50) NULL,
    [Med_X] float NULL,
    [Med_Y] float NULL,
    [Transv_XY] varchar(2) NULL,
    [Desperdicio] bit NULL DEFAULT 0,
    [Notas] varchar(250) NULL,
    [UM_Compra] int NULL,
    [UM_Venda] int NULL,
    [ModoCalculo] int NULL,
    [IVA] varchar(3) NULL,
    [Fornecedor] int NULL,
    [Ref_Forn] varchar(50) NULL,
    [Pelicula] float NULL,
    [Espessura2] float NULL,
    [Camara] float NULL,
    [Pelicula2] float NULL,
    [Espessura3] float NULL,
    [Existencias] decimal(18,3) NULL,
    [Existen_Dispon] decimal(18,3) NULL,
    [Existen_Encom] decimal(18,3) NULL,
    [Existen_Min] decimal(18,3) NULL,
    [CBarras] varchar(50) NULL,
    [Modificado] varchar(50) NULL,
    [TpPeca] bit NULL DEFAULT 0,
    [GrupoContab] decimal(18,3) NULL,
    [Move_Stock] bit NULL DEFAULT 0,
    [Prioritario] int NULL,
    [Tipo] varchar(1) NULL,
    [Quant_Etiq_Print] int NULL,
    [TpTemperado] bit NULL DEFAULT 0,
    [TipoProd] varchar(20) NULL,
    [Cons_Silica] decimal(18,3) NULL,
    [Activo] bit NULL DEFAULT 0,
    [CxButylKgM] decimal(18,3) NULL,
    [CxMontagemKgM] decimal(18,3) NULL,
    [CxSilicaKgM] decimal(18,3) NULL,
    [DesperdicioRetCh_X] decimal(18,3) NULL,
    [DesperdicioRetCh_Y] decimal(18,3) NULL,
    [Lixo] decimal(18,3) NULL,
    [Tansv_X] float NULL,
    [Tansv_Y] float NULL,
    [Desoerducio_X] float NULL,
    [Desoerducio_Y] float NULL
);
GO

CREATE TABLE [dbo].[PRODUTOS_CLIENTES] (
    [CodAuto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodProduto] varchar(30) NULL,
    [CodCliente] int NULL,
    [Preco] decimal(18,3) NULL,
    [Data_Inicial] smalldatetime NULL,
    [Data_Final] smalldatetime NULL,
    [Fixo] bit NULL DEFAULT 0,
    [NomeCliente] varchar(150) NULL,
    [VALOR] bit NULL DEFAULT 0,
    [DESCNT] bit NULL DEFAULT 0
);
GO

CREATE TABLE [dbo].[PRODUTOS_FORNECEDORES] (
    [CodAuto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodFornecedor] int NULL,
    [Preco] decimal(18,3) NULL,
    [Data_Inicial] smalldatetime NULL,
    [Data_Final] smalldatetime NULL,
    [Fixo] bit NULL DEFAULT 0,
    [CodProduto] varchar(50) NULL,
    [NomeFornecedor] varchar(150) NULL,
    [Ref_Forn] varchar(50) NULL,
    [Stock] decimal(18,3) NULL,
    [CodPrdAuto] bigint NULL,
    [PrecoData] datetime NULL,
    [PrecoDoc] varchar(20) NULL
);
GO

CREATE TABLE [dbo].[Produto_a_produzir] (
    [Cod_Prod] varchar(15) NULL,
    [Descricao] varchar(50) NULL,
    [Quantidade] int NULL,
    [Area] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[Produto_a_Produzir_MAN] (
    [Cod_Prod] varchar(15) NULL,
    [descricao] varchar(50) NULL,
    [Quantidade] int NULL,
    [Area] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[Produto_Produzido] (
    [Cod_Prod] varchar(15) NULL,
    [Descricao] varchar(50) NULL,
    [Quantidade] int NULL,
    [Area] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[Produto_Produzido_MAN] (
    [Cod_Prod] varchar(15) NULL,
    [descricao] varchar(50) NULL,
    [Quantidade] int NULL,
    [Area] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[Produzido_Cliente] (
    [Nome_Cliente] varchar(50) NOT NULL,
    [Cod_Prod] varchar(15) NULL,
    [descricao] varchar(50) NULL,
    [Quantidade] int NULL,
    [Area] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[Produzido_Cliente_MAN] (
    [Nome_Cliente] varchar(50) NOT NULL,
    [Cod_Prod] varchar(15) NULL,
    [descricao] varchar(50) NULL,
    [Quantidade] int NULL,
    [Area] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[ReBatch] (
    [Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [BatchHeaderID] int NULL,
    [BatchBodyID] int NULL,
    [ClientID] int NULL,
    [ClientCode] varchar(10) NULL,
    [ClientName] varchar(255) NULL,
    [DocID] bigint NULL,
    [DocCode] varchar(20) NULL,
    [DocLineID] bigint NULL,
    [DocLineCode] int NULL,
    [IssueDate] datetime NULL,
    [OrderDate] datetime NULL,
    [DeliveryDate] datetime NULL,
    [ProductID] int NULL,
    [ProductCode] varchar(50) NULL,
    [ProductName] varchar(255) NULL,
    [Height] decimal(18,3) NULL,
    [Width] decimal(18,3) NULL,
    [Quantity] decimal(18,3) NULL,
    [SQuantity] decimal(18,3) NULL,
    [IQuantity] decimal(18,3) NULL,
    [ISQuantity] decimal(18,3) NULL,
    [FQuantity] decimal(18,3) NULL,
    [FSQuantity] decimal(18,3) NULL,
    [Comments] varchar(255) NULL,
    [IsArchived] bit NULL DEFAULT 0,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[RECIBOS_CB] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(20) NULL,
    [Nome_Cliente] varchar(100) NULL,
    [Data_Pago] smalldatetime NULL,
    [Pago] bit NULL DEFAULT 0,
    [Pendente] bit NULL DEFAULT 0,
    [Valor_Total] decimal(18,3) NULL,
    [Valor_Divida] decimal(18,3) NULL,
    [RPrinted] bit NULL DEFAULT 0,
    [Descricao] varchar(150) NULL,
    [NRec] int NULL,
    [Data_Emissao] datetime NULL,
    [Valor_Extenso] varchar(160) NULL,
    [CodFactura] varchar(20) NULL,
    [Cod_Cliente] varchar(10) NULL,
    [Export_Cont] bit NULL DEFAULT 0,
    [Desconto] decimal(18,3) NULL,
    [GrandTotal] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[RECIBOS_FOR_CB] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(20) NULL,
    [Nome_Fornecedor] varchar(100) NULL,
    [Data_Pago] smalldatetime NULL,
    [Data_Emissao] datetime NULL,
    [Pago] bit NULL DEFAULT 0,
    [Pendente] bit NULL DEFAULT 0,
    [Valor_Total] decimal(18,3) NULL,
    [Valor_Divida] decimal(18,3) NULL,
    [RPrinted] bit NULL DEFAULT 0,
    [Descricao] varchar(150) NULL,
    [NRec] int NULL,
    [Valor_Extenso] varchar(160) NULL,
    [Cod_Fornecedor] varchar(10) NULL,
    [CodFactura] varchar(10) NULL,
    [Export_Cont] bit NULL DEFAULT 0,
    [Desconto] decimal(18,3) NULL,
    [GrandTotal] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[RECIBOS_FOR_LN] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [CodRecPago] varchar(30) NULL,
    [Data_Pago] smalldatetime NULL,
    [Valor] decimal(18,3) NULL,
    [Valor_Extenso] varchar(160) NULL,
    [Export_Cont] bit NULL DEFAULT 0,
    [RPrinted] bit NULL DEFAULT 0,
    [Cheque] bit NULL DEFAULT 0,
    [Num_Cheque] varchar(50) NULL,
    [Banco] varchar(100) NULL,
    [Numerario] bit NULL DEFAULT 0,
    [Transferencia] bit NULL DEFAULT 0,
    [Num_Conta_Trf] varchar(50) NULL,
    [Letras] bit NULL DEFAULT 0,
    [Extenso] varchar(160) NULL,
    [Debito] bit NULL DEFAULT 0,
    [ENCCONTAS] bit NULL DEFAULT 0,
    [DataCheque] smalldatetime NULL
);
GO

CREATE TABLE [dbo].[RECIBOS_LN] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [Data_Pago] smalldatetime NULL,
    [Valor] decimal(18,3) NULL,
    [CodRecPago] varchar(30) NULL,
    [Valor_Extenso] varchar(160) NULL,
    [Export_Cont] bit NULL DEFAULT 0,
    [RPrinted] varchar(10) NULL,
    [Cheque] bit NULL DEFAULT 0,
    [Num_Cheque] varchar(50) NULL,
    [Banco] varchar(100) NULL,
    [Numerario] bit NULL DEFAULT 0,
    [Transferencia] bit NULL DEFAULT 0,
    [Num_Conta_Trf] varchar(50) NULL,
    [Letras] bit NULL DEFAULT 0,
    [Extenso] varchar(160) NULL,
    [Debito] bit NULL DEFAULT 0,
    [ENCCONTAS] bit NULL DEFAULT 0,
    [SAnterior] bit NULL DEFAULT 0,
    [CodDocAnt] varchar(50) NULL,
    [DataDocAnt] smalldatetime NULL,
    [DataCheque] smalldatetime NULL
);
GO

CREATE TABLE [dbo].[ReturnPaymentReason] (
    [Id] smallint NOT NULL PRIMARY KEY,
    [Name] varchar(127) NULL
);
GO

CREATE TABLE [dbo].[RINCAO_VD_DOCUMENTO] (
    [ID_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Linha_Doc] bigint NULL,
    [Largura] decimal(18,3) NULL,
    [Inicio] int NULL,
    [Fim] int NULL,
    [Vertical] bit NULL DEFAULT 0,
    [Horizontal] bit NULL DEFAULT 0,
    [Margem] int NULL
);
GO

CREATE TABLE [dbo].[SecurityAppAccess] (
    [RoleID] varchar(3) NOT NULL,
    [SectionID] varchar(64) NOT NULL,
    [C] bit NULL DEFAULT 0,
    [R] bit NULL DEFAULT 0,
    [U] bit NULL DEFAULT 0,
    [D] bit NULL DEFAULT 0,
    [L] bit NULL DEFAULT 0,
    [A] bit NULL DEFAULT 0,
    PRIMARY KEY ([RoleID], [SectionID])
);
GO

CREATE TABLE [dbo].[SecurityAppSection] (
    [ID] varchar(64) NOT NULL PRIMARY KEY,
    [Name] varchar(100) NULL,
    [Category] varchar(100) NULL
);
GO

CREATE TABLE [dbo].[Serial] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Code] varchar(8) NULL,
    [Description] varchar(255) NULL,
    [Type] smallint NULL,
    [Period] smallint NULL,
    [BeginDate] datetime NULL,
    [EndDate] datetime NULL,
    [ATCode] varchar(100) NULL,
    [IsImport] bit NULL DEFAULT 0,
    [IsBoxVAT] bit NULL DEFAULT 0,
    [IsDefault] bit NULL DEFAULT 0,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[SerialDocType] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Code] varchar(38) NULL,
    [ATCode] varchar(35) NULL,
    [SerialID] int NULL,
    [SerialCode] varchar(8) NULL,
    [DocTypeID] int NULL,
    [DocTypeCode] varchar(4) NULL,
    [ATDocTypeCode] varchar(2) NULL,
    [Start] int NULL,
    [Counter] int NULL,
    [CounterUpdatedAt] datetime NULL,
    [CounterUpdatedBy] varchar(32) NULL,
    [IsDefault] bit NULL DEFAULT 0,
    [IsActive] bit NULL DEFAULT 0,
    [IsDeleted] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL,
    [UpdatedAt] datetime NULL,
    [UpdatedBy] varchar(32) NULL,
    [DeletedAt] datetime NULL,
    [DeletedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[SeriesAT] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Serie] varchar(35) NULL,
    [TipoSerie] varchar(1) NULL,
    [ClasseDoc] varchar(2) NULL,
    [TipoDoc] varchar(2) NULL,
    [NumInicialSeq] bigint NULL,
    [DataInicioPrevUtiliz] datetime NULL,
    [CodValidacaoSerie] varchar(35) NULL,
    [DataRegisto] datetime NULL,
    [Estado] varchar(1) NULL,
    [NifComunicou] varchar(20) NULL,
    [UpdatedAt] datetime NULL
);
GO

CREATE TABLE [dbo].[SERIES_DOC] (
    [Id] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Tipo_Doc] int NULL,
    [IncAbrv] varchar(10) NULL,
    [Contador] bigint NULL
);
GO

CREATE TABLE [dbo].[SheetInfo] (
    [ID_Sheet_Info] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ID_Lote] varchar(50) NOT NULL,
    [Num] int NOT NULL,
    [LngSheetIndex] decimal(18,3) NULL,
    [Length] int NULL,
    [Width] int NULL,
    [DblCoveredSurface] decimal(18,3) NULL,
    [IntNoCuttings] int NULL,
    [IntNoPieces] int NULL,
    [IntNoWastes] int NULL,
    [Cnc] varchar(4096) NULL,
    [EsbX] int NULL,
    [EsbY] int NULL
);
GO

CREATE TABLE [dbo].[SMSS] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [SmsFrom] varchar(30) NULL,
    [SmsTo] varchar(30) NULL,
    [Data] smalldatetime NULL,
    [Data_Mostra] smalldatetime NULL,
    [Assunto] varchar(100) NULL,
    [SmsMgs] varchar(500) NULL,
    [Visto] bit NULL DEFAULT 0
);
GO

CREATE TABLE [dbo].[StockBody] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [StockHeaderID] int NULL,
    [StockDocImportID] bigint NULL,
    [Type] smallint NULL,
    [StockTypeID] varchar(8) NULL,
    [BatchID] int NULL,
    [BatchLineID] int NULL,
    [DocID] bigint NULL,
    [DocLineID] bigint NULL,
    [ProductID] bigint NULL,
    [MeasurementUnitID] int NULL,
    [ProductType] varchar(2) NULL,
    [ProductCode] varchar(50) NULL,
    [Height] int NULL,
    [Width] int NULL,
    [Produced] decimal(18,3) NULL,
    [Garbage] decimal(18,3) NULL,
    [StockIn] decimal(18,3) NULL,
    [StockOut] decimal(18,3) NULL,
    [Comments] varchar(255) NULL,
    [IsArchived] bit NULL DEFAULT 0,
    [IsActive] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[StockComBody] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [StockComHeaderID] int NULL,
    [ProductCode] varchar(60) NULL,
    [ProductNumberCode] varchar(60) NULL,
    [ProductDescription] varchar(200) NULL,
    [ProductCategory] varchar(1) NULL,
    [UnitOfMeasure] varchar(20) NULL,
    [ClosingStockQuantity] decimal(18,3) NULL,
    [ClosingStockValue] decimal(18,3) NULL,
    [IsActive] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[StockComBodyDetail] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [StockComHeaderID] int NULL,
    [ProductID] bigint NULL,
    [ProductCode] varchar(60) NULL,
    [ProductHeight] decimal(18,3) NULL,
    [ProductWidth] decimal(18,3) NULL,
    [ProductNumberCode] varchar(60) NULL,
    [ProductDescription] varchar(200) NULL,
    [ProductCategory] varchar(1) NULL,
    [UnitOfMeasure] varchar(20) NULL,
    [ClosingStockQuantity] decimal(18,3) NULL,
    [ClosingStockValue] decimal(18,3) NULL,
    [ClosingStockData] varchar(1024) NULL,
    [ClosingStockDataOperation] varchar(1024) NULL,
    [IsActive] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[StockComHeader] (
    [ID] int NOT NULL PRIMARY KEY,
    [DocDate] datetime NULL,
    [Lines] int NULL,
    [ClosingStockValue] decimal(18,3) NULL,
    [Comments] varchar(255) NULL,
    [IsActive] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[StockDocImport] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Type] smallint NULL,
    [StockTypeID] varchar(8) NULL,
    [BatchID] int NULL,
    [BatchLineID] int NULL,
    [DocID] bigint NULL,
    [DocLineID] bigint NULL,
    [ProductID] bigint NULL,
    [MeasurementUnitID] int NULL,
    [ProductType] varchar(2) NULL,
    [ProductCode] varchar(50) NULL,
    [Height] int NULL,
    [Width] int NULL,
    [Produced] decimal(18,3) NULL,
    [Garbage] decimal(18,3) NULL,
    [StockIn] decimal(18,3) NULL,
    [StockOut] decimal(18,3) NULL,
    [Comments] varchar(255) NULL,
    [IsLocked] bit NULL DEFAULT 0,
    [IsActive] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[StockHeader] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Code] varchar(20) NULL,
    [DocDate] datetime NULL,
    [DocTypeID] int NULL,
    [SourceDocID] bigint NULL,
    [SourceBatchID] int NULL,
    [SourceDate] datetime NULL,
    [Lines] int NULL,
    [IsActive] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[STOCKLOTES] (
    [id] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodProdAuto] bigint NULL,
    [CodLote] varchar(50) NULL,
    [CodLoteFor] varchar(50) NULL,
    [CodFornecedor] varchar(10) NULL,
    [QuantEntrada] decimal(18,3) NULL,
    [QuantDisponivel] decimal(18,3) NULL,
    [DataEntrada] smalldatetime NULL,
    [Bloqueado] bit NULL DEFAULT 0,
    [Observacoes] varchar(1500) NULL,
    [TemValidade] bit NULL DEFAULT 0,
    [Validade] smalldatetime NULL,
    [Prioridade] int NULL
);
GO

CREATE TABLE [dbo].[StockZero] (
    [ID] bigint NOT NULL PRIMARY KEY,
    [Code] varchar(50) NULL,
    [Height] int NULL,
    [Width] int NULL,
    [Stock] decimal(18,3) NULL,
    [IsArchived] bit NULL DEFAULT 0,
    [CreatedAt] datetime NULL,
    [CreatedBy] varchar(32) NULL
);
GO

CREATE TABLE [dbo].[SUB_MOLDES] (
    [Codigo] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Imagem] image NULL,
    [Descricao] varchar(100) NULL,
    [Campos] varchar(250) NULL
);
GO

CREATE TABLE [dbo].[TABELA_MOLDES_CB] (
    [Descricao] varchar(160) NULL,
    [CodForma] bigint NULL,
    [MrgTop] int NULL,
    [MrgBot] int NULL,
    [MrgEsq] int NULL,
    [MrgDir] int NULL,
    [Altura] int NULL,
    [AltEsq] int NULL,
    [AltDir] int NULL,
    [Base] int NULL,
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Diametro] decimal(18,3) NULL,
    [Raio] decimal(18,3) NULL,
    [AnguloEnt] decimal(18,3) NULL,
    [AnguloSai] decimal(18,3) NULL,
    [Flecha] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[TABELA_MOLDES_LN] (
    [Codigo_Auto] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] bigint NULL,
    [CodForma] bigint NULL,
    [Descricao] varchar(50) NULL,
    [CrdX] int NULL,
    [CrdY] int NULL,
    [Diametro] int NULL,
    [CrdX2] int NULL,
    [CrdY2] int NULL
);
GO

CREATE TABLE [dbo].[TALAO_DEPOSITO_CB] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] varchar(30) NULL,
    [DataEmissao] smalldatetime NULL,
    [Banco] varchar(100) NULL,
    [Total] decimal(18,3) NULL,
    [Emitir] bit NULL DEFAULT 0,
    [intNumero] int NULL,
    [TipoCheque] bit NULL DEFAULT 0,
    [TipoNumerario] bit NULL DEFAULT 0,
    [TipoLetras] bit NULL DEFAULT 0,
    [Criado] varchar(150) NULL,
    [Modificado] varchar(150) NULL
);
GO

CREATE TABLE [dbo].[TALAO_DEPOSITO_LN] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [ID_CB] bigint NULL,
    [Num_Cheque] varchar(50) NULL,
    [Banco] varchar(100) NULL,
    [Data_Cheque] smalldatetime NULL,
    [Valor] decimal(18,0) NULL,
    [Pagamento] varchar(50) NULL,
    [Bando] varchar(100) NULL
);
GO

CREATE TABLE [dbo].[TBPRECOS_CB] (
    [ID] bigint IDENTITY(1,1) NOT NULL CONSTRAINT [PK_TBPRECOS_CB] PRIMARY KEY,
    [Descricao] varchar(100) NULL,
    [Data_Criacao] smalldatetime NULL,
    [Modificado] varchar(150) NULL,
    [Activa] bit NULL DEFAULT 0,
    [Vd_Duplo_Base] varchar(30) NULL,
    [Caixa_Base] varchar(30) NULL,
    [Vd_Duplo_Preco_Base] decimal(18,2) NULL,
    [Vd_Triplo_Base] varchar(30) NULL,
    [Caixa_Trp_Base] varchar(30) NULL,
    [Vd_Triplo_Preco_Base] decimal(18,2) NULL
);
GO

CREATE TABLE [dbo].[TBPRECOS_LN] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Id_CB] bigint NULL,
    [CodProduto] varchar(30) NULL,
    [Preco] decimal(18,3) NULL,
    [Preco_Duplo] decimal(18,3) NULL,
    [Preco_Triplo] decimal(18,3) NULL,
    [Modificado] varchar(150) NULL,
    [MdCalculo] int NULL,
    [Preco_Chapa] decimal(18,3) NULL,
    [DESCONTO] decimal(18,3) NULL
);
GO

CREATE TABLE [dbo].[TIPOS_CLIENTE] (
    [Codigo] tinyint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] varchar(20) NOT NULL
);
GO

CREATE TABLE [dbo].[TIPOS_DESCONTOS] (
    [Codigo] varchar(3) NOT NULL PRIMARY KEY,
    [Descricao] varchar(20) NULL,
    [Percentagem] float NULL
);
GO

CREATE TABLE [dbo].[TIPOS_DESPESAS] (
    [ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Tipo] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[TIPOS_DOCUMENTOS] (
    [Codigo_Auto] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Codigo] int NULL,
    [Abreviatura] varchar(4) NULL,
    [Contador] bigint NULL,
    [NCopias] tinyint NULL,
    [Descricao] varchar(50) NULL,
    [TmpAbrv] varchar(4) NULL
);
GO

CREATE TABLE [dbo].[TIPOS_IVA] (
    [Codigo] varchar(3) NOT NULL PRIMARY KEY,
    [Descricao] varchar(30) NOT NULL,
    [Taxa] decimal(18,2) NOT NULL,
    [Tipo] varchar(3) NULL,
    [Activo] bit NULL DEFAULT 0,
    [TaxCountryRegion] varchar(10) NULL,
    [TaxTableEntry] varchar(10) NULL
);
GO

CREATE TABLE [dbo].[TIPOS_PRODUTOS] (
    [ID] bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [TipoProd] varchar(20) NULL
);
GO

CREATE TABLE [dbo].[TIPOS_TRANSFORM] (
    [Codigo] varchar(50) NOT NULL PRIMARY KEY,
    [Categoria] varchar(50) NULL,
    [Descricao] varchar(50) NULL,
    [Grupo] bigint NULL
);
GO

CREATE TABLE [dbo].[TIPO_MOEDA] (
    [Codigo] varchar(3) NOT NULL CONSTRAINT [PK__TIPO_MOEDA__2D27B809] PRIMARY KEY,
    [Descricao] varchar(20) NULL,
    [Bandeira] varchar(250) NULL,
    [Pais] varchar(30) NULL,
    [Cambio] decimal(18,3) NULL,
    [SimbMoeda] varchar(3) NULL
);
GO

CREATE TABLE [dbo].[TIPO_RAPPEL] (
    [Codigo] varchar(2) NOT NULL PRIMARY KEY,
    [Limite_Inf] decimal(18,3) NULL,
    [Limite_Sup] decimal(18,3) NULL,
    [Desconto] float NULL
);
GO

CREATE TABLE [dbo].[TRANSFORM_CB] (
    [CodigoCB] varchar(50) NOT NULL PRIMARY KEY,
    [Descricao] varchar(50) NULL,
    [MdCalculo] int NULL,
    [TipoTR] varchar(50) NULL,
    [Modificado] varchar(50) NULL,
    [Automatico] bit NULL DEFAULT 0,
    [PAgravar] bit NULL DEFAULT 0,
    [Automatico_DP] bit NULL DEFAULT 0,
    [ID_TB_Precos] bigint NULL
);
GO

CREATE TABLE [dbo].[TRANSFORM_LN] (
    [Descricao] varchar(50) NULL,
    [Valor] decimal(18,3) NULL,
    [CodigoCB] varchar(50) NOT NULL,
    [CodigoLN] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [CodProduto] varchar(30) NULL
);
GO

CREATE TABLE [dbo].[UMEDIDA] (
    [Cod_UM] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] varchar(50) NULL
);
GO

CREATE TABLE [dbo].[VIATURAS] (
    [Código] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Descricao] varchar(30) NULL,
    [Matricula] varchar(12) NULL
);
GO

CREATE TABLE [dbo].[Waste] (
    [ID_Waste] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Num] int NOT NULL,
    [TopX] int NULL,
    [TopY] int NULL,
    [BottomX] int NULL,
    [BottomY] int NULL,
    [Id_Sheet_Info] int NULL,
    [ID_Lote] varchar(50) NULL,
    [IsRetalho] bit NULL DEFAULT 0
);
GO

CREATE TABLE [dbo].[ZONAS] (
    [Descricao] varchar(50) NULL,
    [Codigo] int IDENTITY(1,1) NOT NULL CONSTRAINT [PK__ZONAS__0BC6C43E] PRIMARY KEY,
    [Mercado] varchar(2) NULL
);
GO

-- The updater's own bookkeeping tables, as 001_PelvaLix's DatabaseUpdater creates them.
CREATE TABLE [dbo].[DatabaseUpdate] (
    [Id] varchar(64) NOT NULL CONSTRAINT [PK_DatabaseUpdate] PRIMARY KEY,
    [Author] varchar(64) NOT NULL,
    [Start] datetime NOT NULL,
    [Stop] datetime NULL,
    [Errors] varchar(255) NULL
);
GO
CREATE TABLE [dbo].[DatabaseUpdateHistory] (
    [Id] int IDENTITY(1,1) NOT NULL CONSTRAINT [PK_DatabaseUpdateHistory] PRIMARY KEY,
    [DatabaseUpdateId] varchar(64) NOT NULL,
    [Author] varchar(64) NOT NULL,
    [Start] datetime NOT NULL,
    [Stop] datetime NOT NULL,
    [Errors] varchar(255) NULL
);
GO
