-- Rows the program needs to start on a fresh database (run after schema.sql, views.sql and
-- procedures.sql). Plain values only. The licence, expiry and module columns are left empty:
-- CONFIGURACOES.DTA/DTV, MODULOS.Hash and Lic stay NULL or without rows, so every licence, expiry
-- and module check runs as it does on any database that was never licensed.

-- One settings row. The update server is the stand-in on this machine (stubs/UpdateServer, FTP port
-- 21); its password is kept as the program keeps it (SimpleCrypt of 'brirobex'). The updater reads the
-- BD_update* columns as strings, so the Optiview ones hold ''. Reports are looked for in the folder
-- named by LocReports.
INSERT INTO CONFIGURACOES (LocReports, LocReportsExpress, Actualiza_Automatico, Actualiza_Cambio_Auto,
    BD_updateServer, BD_updateFileName, BD_changesFileName, BD_updateUserName, BD_updatePassword,
    BD_updateFileNameOptiview, BD_changesFileNameOptiview, Actualiza_Optiview, SimbMoeda)
VALUES ('Reports', 'Reports', 0, 0, '127.0.0.1', 'ftp://127.0.0.1/public_html/UPDATES/INO/update.txt',
    'ftp://127.0.0.1/public_html/UPDATES/INO/Changes.log', 'brirobex', 'âòéòïâåø', '', '', 0, 'EUR');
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
