-- Rows the program needs to start on a fresh database (run after schema.sql, views.sql and
-- procedures.sql). Plain values only. The licence, expiry and module columns are left empty:
-- CONFIGURACOES.DTA/DTV, MODULOS.Hash and Lic stay NULL or without rows, so every licence, expiry
-- and module check runs as it does on any database that was never licensed.

-- One settings row. The update server is the stand-in on this machine (stubs/UpdateServer, FTP port
-- 21); its password is kept as the program keeps it (SimpleCrypt of 'brirobex'). The updater reads the
-- BD_update* columns as strings, so the Optiview ones hold ''; so do the notification e-mail settings
-- (SMTP, FROMEMAIL, USERNAME, USERPASS, BccEmail), which the payment forms read as strings. Reports are
-- looked for in the folder named by LocReports. The minimum billing areas, aggravations and multiples
-- that a line added from an external code checks are 0 (none).
INSERT INTO CONFIGURACOES (LocReports, LocReportsExpress, Actualiza_Automatico, Actualiza_Cambio_Auto,
    BD_updateServer, BD_updateFileName, BD_changesFileName, BD_updateUserName, BD_updatePassword,
    BD_updateFileNameOptiview, BD_changesFileNameOptiview, Actualiza_Optiview, SimbMoeda,
    SMTP, FROMEMAIL, USERNAME, USERPASS, BccEmail,
    AgrDimensionaisMin, AreaVSmin, AreaVTmin, AreaVImin, AreaVLmin, MinTemperado, AgrAMVS, AgrAMVD, AgrAMVT, AgrAMVTMP,
    AgrAMVI, AgrAMVL, LimAgrAMVS, LimAgrAMVD, LimAgrAMVT, LimAgrAMVTMP, LimAgrAMVI, LimAgrAMVL, Multiplo_Simples,
    Multiplo_Duplo, Multiplo_Triplo, Multiplo_Temperado, Multiplo_Impresso, Multiplo_Laminado)
VALUES ('Reports', 'Reports', 0, 0, '127.0.0.1', 'ftp://127.0.0.1/public_html/UPDATES/INO/update.txt',
    'ftp://127.0.0.1/public_html/UPDATES/INO/Changes.log', 'brirobex', 'âòéòïâåø', '', '', 0, 'EUR', '', '', '', '', '',
    0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0);
GO

-- The modules row that login lists (Id 1). Every module flag is off and Hash is empty.
INSERT INTO Modulos (Id) VALUES (1);
GO

-- The company: Verifica_Empresa and the document headers read its name.
INSERT INTO EMPRESA (CompanyID, CompanyName, TaxRegistrationNumber, CurrencyCode, Country)
VALUES ('1', 'Empresa', '999999990', 'EUR', 'PT');
GO

-- The company's logo row: the settings form only updates it.
INSERT INTO ImagemEmpresa (Empresa) VALUES ('Empresa');
GO

-- A department and a first user: login name admin, password admin. User_Pass holds the password
-- as Login stores it (SimpleCrypt: every character shifted by 128, so 'admin' is 'áäíéî');
-- User_Level 1 is full access.
INSERT INTO DEPARTAMENTOS (Codigo, Descricao) VALUES ('ADM', 'Administração');
GO
INSERT INTO FUNCIONARIOS (Departamento, Nome, Apelido, User_Pass, Activo, User_Level, Vendedor)
VALUES ('ADM', 'Administrador', 'admin', 'áäíéî', 1, 1, 0);
GO

-- The currency and country the settings above name; Abrv is the country code a receipt's QR code prints.
INSERT INTO TIPO_MOEDA (Codigo, Descricao, Pais, Cambio, SimbMoeda) VALUES ('EUR', 'Euro', 'Portugal', 1, 'EUR');
GO
INSERT INTO PAISES (Nome, ISO, Abrv) VALUES ('Portugal', 'PT', 'PT');
GO

-- The document types the menus and forms create, numbered as Tipo_Doc holds them (Codigo_Auto
-- equals Codigo: the program loads a type by either). Abreviatura starts the definitive code
-- ("FT A/1"), TmpAbrv the draft code; Contador starts at 1, as the settings' counter reset sets it.
SET IDENTITY_INSERT TIPOS_DOCUMENTOS ON;
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (1, 1, 'FT', 1, 1, 'Fatura', 'TFT');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (3, 3, 'OP', 1, 1, 'Ordem de Produção Automática', 'TOP');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (4, 4, 'OPM', 1, 1, 'Ordem de Produção Manual', 'TOPM');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (5, 5, 'OPNC', 1, 1, 'Ordem de Produção Não Conforme', 'TPNC');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (6, 6, 'OPMT', 1, 1, 'Ordem de Produção de Montagem', 'TPMT');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (7, 7, 'GR', 1, 1, 'Guia de Remessa', 'TGR');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (8, 8, 'GT', 1, 1, 'Guia de Transporte', 'TGT');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (9, 9, 'FO', 1, 1, 'Guia de Transporte Obra', 'TFO');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (10, 10, 'ND', 1, 1, 'Nota de Débito', 'TND');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (11, 11, 'NC', 1, 1, 'Nota de Crédito', 'TNC');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (12, 12, 'OR', 1, 1, 'Orçamento', 'TOR');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (13, 13, 'FS', 1, 1, 'Fatura Simplificada', 'TFS');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (14, 14, 'FTF', 1, 1, 'Fatura de Fornecedor', 'TFTF');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (15, 15, 'GA', 1, 1, 'Guia de Movimentação de Ativos Próprios', 'TGA');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (16, 16, 'GRF', 1, 1, 'Guia de Remessa de Fornecedor', 'TGRF');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (17, 17, 'NDF', 1, 1, 'Nota de Débito de Fornecedor', 'TNDF');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (18, 18, 'NCF', 1, 1, 'Nota de Crédito de Fornecedor', 'TNCF');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (19, 19, 'GD', 1, 1, 'Guia de Devolução', 'TGD');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (20, 20, 'GDF', 1, 1, 'Guia de Devolução a Fornecedor', 'TGDF');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (21, 21, 'GEF', 1, 1, 'Guia de Empréstimo', 'TGEF');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (22, 22, 'GTF', 1, 1, 'Guia de Transporte de Fornecedor', 'TGTF');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (23, 23, 'ENC', 1, 1, 'Encomenda a Fornecedor', 'TENC');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (24, 24, 'FSF', 1, 1, 'Fatura Simplificada de Fornecedor', 'TFSF');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (25, 25, 'NCO', 1, 1, 'Não Conformidade', 'TNCO');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (26, 26, 'PGC', 1, 1, 'Recibo', 'TPGC');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (27, 27, 'PGF', 1, 1, 'Recibo de Fornecedor', 'TPGF');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (28, 28, 'DV', 1, 1, 'Devolução de Pagamento', 'TDV');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (30, 30, 'LDV', 1, 1, 'Liquidação de Devolução', 'TLDV');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (31, 31, 'FTA', 1, 1, 'Fatura de Adiantamento', 'TFTA');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (32, 32, 'NCA', 1, 1, 'Nota de Crédito de Adiantamento', 'TNCA');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (33, 33, 'NS', 1, 1, 'Nota de Stock', 'TNS');
INSERT INTO TIPOS_DOCUMENTOS (Codigo_Auto, Codigo, Abreviatura, Contador, NCopias, Descricao, TmpAbrv) VALUES (45, 45, 'FR', 1, 1, 'Fatura-Recibo', 'TFR');
SET IDENTITY_INSERT TIPOS_DOCUMENTOS OFF;
GO

-- The permission sections: one per key the program checks with SecurityAppAccess (MNU ribbon tabs,
-- FRM forms, RPT reports, PID processes, BTN buttons), named from the key and grouped by its area.
-- The first user's department has every right on each; FrmSecurityAppAccess adds the rows of other
-- departments and changes them.
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('MNU.AJUDA', 'Ajuda', 'Menus');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('MNU.COMPRAS', 'Compras', 'Menus');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('MNU.CONTAS_CORRENTES', 'Contas Correntes', 'Menus');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('MNU.GESTAO', 'Gestao', 'Menus');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('MNU.MAPAS', 'Mapas', 'Menus');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('MNU.OUTROS', 'Outros', 'Menus');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('MNU.PRODUCAO', 'Producao', 'Menus');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('MNU.TABELAS', 'Tabelas', 'Menus');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('MNU.VENDAS', 'Vendas', 'Menus');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.AJUDA.ABOUTBOX1', 'Aboutbox1', 'Ajuda');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.AJUDA.AJUDA', 'Ajuda', 'Ajuda');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.ENCOMENDAS', 'Documentos - Encomendas', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.FATURAS', 'Documentos - Faturas', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.FATURAS_SIMPLIFICADAS', 'Documentos - Faturas Simplificadas', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.GUIAS', 'Documentos - Guias', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.GUIAS.DEVOLUCAO', 'Documentos - Guias - Devolucao', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.GUIAS.EMPRESTIMO', 'Documentos - Guias - Emprestimo', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.GUIAS.MOVIMENTACAO_ACTIVOS_PROPRIOS', 'Documentos - Guias - Movimentacao Activos Proprios', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.GUIAS.REMESSA', 'Documentos - Guias - Remessa', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.GUIAS.TRANSPORTE', 'Documentos - Guias - Transporte', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.NAO_CONFORMIDADE', 'Documentos - Nao Conformidade', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.NOTAS_CREDITO', 'Documentos - Notas Credito', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.DOCUMENTOS.NOTAS_DEBITO', 'Documentos - Notas Debito', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.PAGAMENTOS_AUTOMATICOS_FORNECEDORESNEW', 'Pagamentos Automaticos Fornecedoresnew', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.COMPRAS.RECIBOS_FOR', 'Recibos For', 'Compras');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.CONFIGURACOES', 'Configuracoes', 'Configuracoes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.CONTAS_CORRENTES.BALANCETE', 'Balancete', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.CONTAS_CORRENTES.BALANCETE_FOR', 'Balancete For', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.CONTAS_CORRENTES.CONTACORRENTE_CLIENTESNEW', 'Contacorrente Clientesnew', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.CONTAS_CORRENTES.CONTACORRENTE_FORNECEDORESNEW', 'Contacorrente Fornecedoresnew', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.CONTAS_CORRENTES.CONTROLO_DEB_CLIENTES', 'Controlo Deb Clientes', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.CONTAS_CORRENTES.CONTROLO_DEB_FORNECEDORES', 'Controlo Deb Fornecedores', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.CONTAS_CORRENTES.LETRAS', 'Letras', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.CONTAS_CORRENTES.LETRAS_FOR', 'Letras For', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.CONTAS_CORRENTES.RESPAGAMENTOS', 'Respagamentos', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.CONTAS_CORRENTES.RESPAGAMENTOS_FOR', 'Respagamentos For', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('RPT.CONTAS_CORRENTES.MAPADEBITOSMENSAL', 'Mapadebitosmensal (listagem)', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('RPT.CONTAS_CORRENTES.MAPADEBITOSMENSAL_FOR', 'Mapadebitosmensal For (listagem)', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('RPT.CONTAS_CORRENTES.MAPAGERALDEBITOS', 'Mapageraldebitos (listagem)', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('RPT.CONTAS_CORRENTES.MAPAGERALDEBITOSFORNECEDORES', 'Mapageraldebitosfornecedores (listagem)', 'Contas Correntes');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.EMPRESA.ARMAZENS', 'Armazens', 'Empresa');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.EMPRESA.CAVALETES', 'Cavaletes', 'Empresa');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.EMPRESA.DEPARTAMENTOS', 'Departamentos', 'Empresa');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.EMPRESA.FABRICANTES_MAQUINAS', 'Fabricantes Maquinas', 'Empresa');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.EMPRESA.INFOEMPRESA', 'Infoempresa', 'Empresa');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.EMPRESA.LINHAS_MAQUINAS', 'Linhas Maquinas', 'Empresa');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.EMPRESA.MAQUINAS', 'Maquinas', 'Empresa');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.EMPRESA.OBRAS', 'Obras', 'Empresa');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.EMPRESA.VENDEDORES', 'Vendedores', 'Empresa');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.GESTAO.CHECKINGACCOUNTPRODUCT', 'Checkingaccountproduct', 'Gestao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('BTN.IDIOMA.ESPANHOL', 'Espanhol', 'Idioma');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('BTN.IDIOMA.FRANCES', 'Frances', 'Idioma');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('BTN.IDIOMA.INGLES', 'Ingles', 'Idioma');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('BTN.IDIOMA.ITALIANO', 'Italiano', 'Idioma');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('BTN.IDIOMA.PORTUGUES', 'Portugues', 'Idioma');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.IMPORTAR_EXPORTAR.COMUNICASTOCKS', 'Comunicastocks', 'Importar Exportar');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.IMPORTAR_EXPORTAR.EXPORTA_INFOLOGIANEW', 'Exporta Infologianew', 'Importar Exportar');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.IMPORTAR_EXPORTAR.FRMSAFT10401', 'Frmsaft10401', 'Importar Exportar');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('PID.IMPORTAR_EXPORTAR.COPIA_SEGURANCA', 'Copia Seguranca (processo)', 'Importar Exportar');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.ACTUALIZA_STOCK', 'Actualiza Stock', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.ANALISECLIENTES', 'Analiseclientes', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.COMISSOES_VENDEDOR', 'Comissoes Vendedor', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.COMPRASARTIGOS', 'Comprasartigos', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.INTRASTAT', 'Intrastat', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.INVENTARIO', 'Inventario', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.LISTESTORCAMENTOS', 'Listestorcamentos', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.MAPADESPESAS', 'Mapadespesas', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.MAPASCENTROSCUSTOS', 'Mapascentroscustos', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.RECAPITULATIVO', 'Recapitulativo', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.RECAPITULATIVOFOR', 'Recapitulativofor', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.RESUMO_COMPRAS', 'Resumo Compras', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.RESUMO_VENDAS', 'Resumo Vendas', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.RETENCOES_CLIENTES', 'Retencoes Clientes', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.RETENCOES_FORNECEDORES', 'Retencoes Fornecedores', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.TOP10CLIENTES', 'Top10clientes', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.VENDASARTIGOS', 'Vendasartigos', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.VENDASPORGRUPOCLIENTES', 'Vendasporgrupoclientes', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.MAPAS.VENDAS_POR_CLIENTE', 'Vendas Por Cliente', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('RPT.MAPAS.LISTAGEM_ARTIGOS', 'Listagem Artigos (listagem)', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('RPT.MAPAS.STOCK_ENCOMENDADO', 'Stock Encomendado (listagem)', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('RPT.MAPAS.STOCK_MINIMO', 'Stock Minimo (listagem)', 'Mapas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.AGRDIMENSIONAIS', 'Agrdimensionais', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.AGRFORMAS', 'Agrformas', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.BANCOS', 'Bancos', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.COND_PAGAMENTO', 'Cond Pagamento', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.CORES', 'Cores', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.FRMAUDITARDOCS', 'Frmauditardocs', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.FRMSAFT10401', 'Frmsaft10401', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.FRMVERIFYDATABASE', 'Frmverifydatabase', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.GRUPOSTRABALHO', 'Grupostrabalho', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.MODOS_CALCULO', 'Modos Calculo', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.PAISES', 'Paises', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.SMSS', 'Smss', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.STOCKMANUAL', 'Stockmanual', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.STOCKZERO', 'Stockzero', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.TIPOS_DESCONTOS', 'Tipos Descontos', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.TIPOS_DE_CLIENTES', 'Tipos De Clientes', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.TIPOS_IVA', 'Tipos Iva', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.TIPOS_MOEDA', 'Tipos Moeda', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.TIPOS_TRANSFORMACOES', 'Tipos Transformacoes', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.UMEDIDA', 'Umedida', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.VERCHANGES', 'Verchanges', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.VIATURAS', 'Viaturas', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.OUTROS.ZONAS', 'Zonas', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('PID.OUTROS.PELVALIX', 'Pelvalix (processo)', 'Outros');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.PRODUCAO.CONFATORDERS', 'Confatorders', 'Producao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.PRODUCAO.CONFIRMATRABALHOS', 'Confirmatrabalhos', 'Producao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.PRODUCAO.CONTROLO_PRODUCAO', 'Controlo Producao', 'Producao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.PRODUCAO.DRAW_PERFIL', 'Draw Perfil', 'Producao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.PRODUCAO.FILTRA_OPTIMIZACAO', 'Filtra Optimizacao', 'Producao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.PRODUCAO.FRMCAPACITY', 'Frmcapacity', 'Producao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.PRODUCAO.LOTES_OPS', 'Lotes Ops', 'Producao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.PRODUCAO.LOTES_TEMPERA', 'Lotes Tempera', 'Producao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.PRODUCAO.LOTES_TEMPERA_VW', 'Lotes Tempera Vw', 'Producao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.PRODUCAO.MAPA_TRABALHOS', 'Mapa Trabalhos', 'Producao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.PRODUCAO.PRODUTOS', 'Produtos', 'Producao');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.TABELAS.CATEGORIAS', 'Categorias', 'Tabelas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.TABELAS.CENTROSCUSTOS', 'Centroscustos', 'Tabelas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.TABELAS.CLIENTES', 'Clientes', 'Tabelas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.TABELAS.FORNECEDORES', 'Fornecedores', 'Tabelas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.TABELAS.FRMCOMPOSITEWORK', 'Frmcompositework', 'Tabelas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.TABELAS.FRMGROUPEDPRODUCT', 'Frmgroupedproduct', 'Tabelas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.TABELAS.GRUPOS_CLIENTES', 'Grupos Clientes', 'Tabelas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.TABELAS.PRODUTOS', 'Produtos', 'Tabelas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.TABELAS.STOCK', 'Stock', 'Tabelas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.TABELAS.TABELA_PRECOS', 'Tabela Precos', 'Tabelas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.TABELAS.TIPOS_RAPPEL', 'Tipos Rappel', 'Tabelas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.UTILIZADORES.ALT_LOGIN', 'Alt Login', 'Utilizadores');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.UTILIZADORES.UTILIZADORES', 'Utilizadores', 'Utilizadores');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.CONTROLO_LINHAS', 'Controlo Linhas', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.FATURAS', 'Documentos - Faturas', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.FATURAS_RECIBO', 'Documentos - Faturas Recibo', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.FATURAS_SIMPLIFICADAS', 'Documentos - Faturas Simplificadas', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.GUIAS', 'Documentos - Guias', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.GUIAS.DEVOLUCAO', 'Documentos - Guias - Devolucao', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.GUIAS.OBRAS', 'Documentos - Guias - Obras', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.GUIAS.REMESSA', 'Documentos - Guias - Remessa', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.GUIAS.TRANSPORTE', 'Documentos - Guias - Transporte', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.NOTAS_CREDITO', 'Documentos - Notas Credito', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.NOTAS_DEBITO', 'Documentos - Notas Debito', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.ORCAMENTOS', 'Documentos - Orcamentos', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO', 'Documentos - Ordens Producao', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO.AUTOMATICA', 'Documentos - Ordens Producao - Automatica', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO.MANUAL', 'Documentos - Ordens Producao - Manual', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO.NAO_CONFORME', 'Documentos - Ordens Producao - Nao Conforme', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO_MONTAGEM', 'Documentos - Ordens Producao Montagem', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.FRMDOWNPAYMENTS', 'Frmdownpayments', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.PAGAMENTOS_AUTOMATICOS_CLIENTESNEW', 'Pagamentos Automaticos Clientesnew', 'Vendas');
INSERT INTO SecurityAppSection (ID, Name, Category) VALUES ('FRM.VENDAS.TALAODEPOSITO', 'Talaodeposito', 'Vendas');
GO
INSERT INTO SecurityAppAccess (RoleID, SectionID, C, R, U, D, L, A) SELECT 'ADM', ID, 1, 1, 1, 1, 1, 1 FROM SecurityAppSection;
GO
