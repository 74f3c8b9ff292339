-- Views of the ERP database (run after schema.sql). Each one returns the columns the program
-- selects from it, built from the tables that hold those values. Batches are separated by GO lines.

-- One description per transformation code (NEW_TRANSFORM_CB holds a row per price table).
CREATE VIEW [dbo].[VW_DISTINCT_TRANSFORM_CB] AS
SELECT Codigo, MAX(Descricao) AS Descricao
FROM NEW_TRANSFORM_CB
GROUP BY Codigo;
GO

-- Document headers and lines as the printed documents read them.
CREATE VIEW [dbo].[VW_CABEC_DOCS] AS
SELECT * FROM DOCUMENTO_CB;
GO

CREATE VIEW [dbo].[VIEW_LINHAS_DOCS] AS
SELECT * FROM DOCUMENTO_LN;
GO

-- The works of every line, from the three work layers, with the work's description.
CREATE VIEW [dbo].[ViewWorksLinha] AS
SELECT 1 AS Layer, w.CodAuto, w.CodigoCB, w.Codwork, w.Quantidade, w.Valor, w.CodLinhaDocumento,
    w.Pronto, w.Executing, w.CodBarras, w.Preco, w.Cod_Lote, t.Descricao
FROM DOCUMENTO_WORK_LN w LEFT OUTER JOIN VW_DISTINCT_TRANSFORM_CB t ON t.Codigo = w.Codwork
UNION ALL
SELECT 2 AS Layer, w.CodAuto, w.CodigoCB, w.Codwork, w.Quantidade, w.Valor, w.CodLinhaDocumento,
    w.Pronto, w.Executing, w.CodBarras, w.Preco, w.Cod_Lote, t.Descricao
FROM DOCUMENTO_WORK_LN_2 w LEFT OUTER JOIN VW_DISTINCT_TRANSFORM_CB t ON t.Codigo = w.Codwork
UNION ALL
SELECT 3 AS Layer, w.CodAuto, w.CodigoCB, w.Codwork, w.Quantidade, w.Valor, w.CodLinhaDocumento,
    w.Pronto, w.Executing, w.CodBarras, w.Preco, w.Cod_Lote, t.Descricao
FROM DOCUMENTO_WORK_LN_3 w LEFT OUTER JOIN VW_DISTINCT_TRANSFORM_CB t ON t.Codigo = w.Codwork;
GO

-- Profile metres of a line: the four sides' quantities times lengths, in mm, over 1000.
CREATE VIEW [dbo].[VW_PERFIL_1] AS
SELECT Codigo AS CodLinhaDocumento, Cod_Perfil,
    (ISNULL(Quant_A, 0) * ISNULL(Med_A, 0) + ISNULL(Quant_B, 0) * ISNULL(Med_B, 0)
     + ISNULL(Quant_C, 0) * ISNULL(Med_C, 0) + ISNULL(Quant_D, 0) * ISNULL(Med_D, 0)) / 1000 AS Quantidade
FROM PERFIL_VD_DOCUMENTO;
GO

-- Lines that carry a tempering work (TEMPVS / TEMPVD) in any work layer, and their glass.
CREATE VIEW [dbo].[Linhas_Com_Tempera] AS
SELECT CodLinhaDocumento FROM DOCUMENTO_WORK_LN WHERE Codwork IN ('TEMPVS', 'TEMPVD')
UNION
SELECT CodLinhaDocumento FROM DOCUMENTO_WORK_LN_2 WHERE Codwork IN ('TEMPVS', 'TEMPVD')
UNION
SELECT CodLinhaDocumento FROM DOCUMENTO_WORK_LN_3 WHERE Codwork IN ('TEMPVS', 'TEMPVD');
GO

CREATE VIEW [dbo].[Vidro_Com_Tempera] AS
SELECT ln.Codigo_Auto AS CodLinhaDocumento, ln.Codigo, ln.Cod_Prod
FROM DOCUMENTO_LN ln
WHERE ln.Codigo_Auto IN (SELECT CodLinhaDocumento FROM Linhas_Com_Tempera);
GO

-- Price table lines with the product's description and category.
CREATE VIEW [dbo].[VW_TBPRECOS_LN2] AS
SELECT ln.ID, ln.Id_CB, ln.CodProduto, ln.Preco, ln.Preco_Duplo, ln.Preco_Triplo, ln.Modificado,
    ln.MdCalculo, ln.Preco_Chapa, ln.DESCONTO, p.Descricao, p.Categoria
FROM TBPRECOS_LN ln
LEFT OUTER JOIN (SELECT Codigo, MAX(Descricao) AS Descricao, MAX(Categoria) AS Categoria
                 FROM PRODUTOS GROUP BY Codigo) p ON p.Codigo = ln.CodProduto;
GO

-- Cutting lines with their machine and maker.
CREATE VIEW [dbo].[View_Maquinas] AS
SELECT l.Codigo_Auto, l.Predefinicao, l.Pasta_OPT, m.Comunicacao, m.Max_Chapa_X, m.Max_Chapa_Y,
    m.N_Niveis, l.Descricao, f.Descricao AS DFabricante, m.Modelo, l.Posicao_Chapa, m.Corte_Maximo
FROM LINHA_MAQUINAS l
LEFT OUTER JOIN MAQUINAS m ON m.Codigo_Auto = l.Maquina
LEFT OUTER JOIN FABRICANTES_MAQUINAS f ON f.Codigo_Auto = l.Fabricante;
GO

-- Open customer documents (a pending value, not settled, not cancelled) for the debt control.
CREATE VIEW [dbo].[CONTROLO_DEBITO_CLIENTES_NEW] AS
SELECT cb.Codigo, cb.Cod_Cliente, cb.Nome_Cliente AS Cliente, cb.DataEmissao AS Emissao,
    ISNULL(cb.DataVencimento, cb.DataEmissao) AS Pagamento, CAST(0 AS decimal(18,3)) AS Credito,
    cb.GrandTotal AS Debito, ISNULL(cb.GrandTotal, 0) - ISNULL(cb.VPendente, 0) AS Pago,
    cb.VPendente AS Divida, cb.Tipo_Doc, ISNULL(cb.Contencioso, 0) AS Contencioso, cb.Vendedor
FROM DOCUMENTO_CB cb
WHERE cb.Tipo_Doc IN (1, 7, 8, 9, 13, 45) AND ISNULL(cb.VPendente, 0) > 0 AND ISNULL(cb.Liquidado, 0) = 0 AND ISNULL(cb.InvoiceStatus, 'N') <> 'A';
GO

-- A customer's credit left on the latest payment, as a line of the debt control.
CREATE VIEW [dbo].[VW_CREDITOS_ANTERIORES] AS
SELECT p.Cod_Cliente AS Codigo, p.Nome_Cliente AS Cliente, p.Data_Emissao AS Emissao,
    p.Data_Emissao AS Pagamento, p.Credito, CAST(0 AS decimal(18,3)) AS Debito,
    CAST(0 AS decimal(18,3)) AS Pago, p.Credito * (-1) AS Divida, CAST('' AS varchar(10)) AS Tipo_Doc
FROM PAGAMENTO_AUTO_CLI_CB p
WHERE p.Codigo_Auto IN (SELECT MAX(Codigo_Auto) FROM PAGAMENTO_AUTO_CLI_CB GROUP BY Cod_Cliente)
    AND p.Credito > 0 AND ISNULL(p.PaymentStatus, 'N') <> 'A';
GO

-- Sales per customer: invoices (1, 13, 45) less credit notes (11).
CREATE VIEW [dbo].[RECAPITULATIVO_CLI] AS
SELECT cb.Cod_Cliente, cb.Nome_Cliente, CASE cb.Tipo_Doc WHEN 11 THEN -cb.GrandTotal ELSE cb.GrandTotal END AS GrandTotal,
    cb.DataEmissao, cb.Tipo_Doc, cb.Codigo
FROM DOCUMENTO_CB cb
WHERE cb.Tipo_Doc IN (1, 11, 13, 45) AND ISNULL(cb.InvoiceStatus, 'N') <> 'A';
GO

-- Current account of a customer: sales documents in Credito and payments in Debito, the columns
-- ContaCorrente_Clientes heads "Debito" and "Credito"; the balance (Saldo) is Credito - Debito.
CREATE VIEW [dbo].[ContaCorrente_Cliente] AS
SELECT ISNULL(td.Descricao, '') AS Descricao, cb.Codigo, cb.DataEmissao, ISNULL(cb.GrandTotal, 0) AS Credito,
    CAST(0 AS decimal(18,3)) AS Debito, ISNULL(cb.GrandTotal, 0) AS Saldo, cb.Cod_Cliente
FROM DOCUMENTO_CB cb LEFT OUTER JOIN TIPOS_DOCUMENTOS td ON td.Codigo = cb.Tipo_Doc
WHERE cb.Tipo_Doc IN (1, 7, 8, 9, 13, 45) AND ISNULL(cb.InvoiceStatus, 'N') <> 'A'
UNION ALL
SELECT 'Recebimento' AS Descricao, p.Codigo, p.Data_Emissao AS DataEmissao, CAST(0 AS decimal(18,3)) AS Credito,
    ISNULL(p.Valor_Pagamento, 0) AS Debito, -ISNULL(p.Valor_Pagamento, 0) AS Saldo, p.Cod_Cliente
FROM PAGAMENTO_AUTO_CLI_CB p
WHERE ISNULL(p.PaymentStatus, 'N') <> 'A';
GO

-- Current account of a supplier: purchase documents as credits, payments as debits.
CREATE VIEW [dbo].[ContaCorrente_Fornecedor] AS
SELECT ISNULL(td.Descricao, '') AS Descricao, cb.Codigo, cb.DataEmissao, ISNULL(cb.GrandTotal, 0) AS Credito,
    CAST(0 AS decimal(18,3)) AS Debito, ISNULL(cb.GrandTotal, 0) AS Saldo, cb.Cod_Cliente AS Cod_Fornecedor
FROM DOCUMENTO_CB cb LEFT OUTER JOIN TIPOS_DOCUMENTOS td ON td.Codigo = cb.Tipo_Doc
WHERE cb.Tipo_Doc IN (14, 16, 22, 24) AND ISNULL(cb.InvoiceStatus, 'N') <> 'A'
UNION ALL
SELECT 'Pagamento' AS Descricao, p.Codigo, p.Data_Emissao AS DataEmissao, CAST(0 AS decimal(18,3)) AS Credito,
    ISNULL(p.Valor_Pagamento, 0) AS Debito, -ISNULL(p.Valor_Pagamento, 0) AS Saldo, p.Cod_Fornecedor
FROM PAGAMENTO_AUTO_FORN_CB p
WHERE ISNULL(p.PaymentStatus, 'N') <> 'A';
GO
