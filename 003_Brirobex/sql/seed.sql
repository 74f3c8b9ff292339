-- Rows the program needs to start on a fresh database (run after schema.sql, views.sql and
-- procedures.sql). Plain values only. The licence, expiry and module columns are left empty:
-- CONFIGURACOES.DTA/DTV, MODULOS.Hash and Lic stay NULL or without rows, so every licence, expiry
-- and module check runs as it does on any database that was never licensed.

-- One settings row. The updater reads the BD_update* columns as strings, so they hold '' (no
-- update server configured). Reports are looked for in the folder named by LocReports.
INSERT INTO CONFIGURACOES (LocReports, LocReportsExpress, Actualiza_Automatico, Actualiza_Cambio_Auto,
    BD_updateServer, BD_updateFileName, BD_changesFileName, BD_updateUserName, BD_updatePassword,
    BD_updateFileNameOptiview, BD_changesFileNameOptiview, Actualiza_Optiview, SimbMoeda)
VALUES ('Reports', 'Reports', 0, 0, '', '', '', '', '', '', '', 0, 'EUR');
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

-- The currency and country the settings above name.
INSERT INTO TIPO_MOEDA (Codigo, Descricao, Pais, Cambio, SimbMoeda) VALUES ('EUR', 'Euro', 'Portugal', 1, 'EUR');
GO
INSERT INTO PAISES (Nome, ISO) VALUES ('Portugal', 'PT');
GO
