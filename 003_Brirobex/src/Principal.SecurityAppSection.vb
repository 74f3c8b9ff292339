' Applies per-user access rules to the main ribbon form by disabling each tab and button whose
' permission key is refused. One routine asks SecurityAppAccess about one dotted key string at a
' time, always passing the same "L" argument. When the answer is False, it sets the matching
' control's Enabled to False. The checks are independent of one another, so their order does not
' matter, and refusing a tab's key does not by itself change the buttons grouped under it. Nothing
' is ever set back to True, so running the routine again cannot restore a control that was
' disabled earlier.
Imports System.Drawing.Text
Imports ADODB
Imports DevComponents.DotNetBar
Imports System.Math
Imports Brirobex.BrirobexComponents

Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' There is one check per control, and in this routine each control is tied to exactly one key
    ''' and each key to exactly one control. Granting or revoking a control therefore means editing
    ''' a single line. The form's controls must already exist when this runs, because reading
    ''' Enabled on a reference that is Nothing throws a NullReferenceException. A True answer leaves
    ''' the control exactly as it was, so a button disabled elsewhere stays disabled.
    ''' </summary>
    Private Sub SecurityAppSection()

        '*** TABS
        '* MENUS *'
        If Not SecurityAppAccess("MNU.TABELAS", "L") Then RibbonTabItem1.Enabled = False
        ' Tabs map in order, from MNU.TABELAS on RibbonTabItem1 through MNU.AJUDA on
        ' RibbonTabItem8. For example, a False answer for "MNU.VENDAS" disables only
        ' RibbonTabItem2. The sales buttons further down are still checked against their own
        ' FRM.VENDAS keys.
        If Not SecurityAppAccess("MNU.VENDAS", "L") Then RibbonTabItem2.Enabled = False
        If Not SecurityAppAccess("MNU.COMPRAS", "L") Then RibbonTabItem3.Enabled = False
        If Not SecurityAppAccess("MNU.MAPAS", "L") Then RibbonTabItem4.Enabled = False
        If Not SecurityAppAccess("MNU.CONTAS_CORRENTES", "L") Then RibbonTabItem5.Enabled = False
        If Not SecurityAppAccess("MNU.PRODUCAO", "L") Then RibbonTabItem6.Enabled = False
        If Not SecurityAppAccess("MNU.OUTROS", "L") Then RibbonTabItem7.Enabled = False
        If Not SecurityAppAccess("MNU.AJUDA", "L") Then RibbonTabItem8.Enabled = False

        '* FRM.MENU_EMPRESA *'
        If Not SecurityAppAccess("FRM.EMPRESA.VENDEDORES", "L") Then ButtonX5.Enabled = False
        ' ButtonX numbers do not follow key order (VENDEDORES drives ButtonX5, DEPARTAMENTOS
        ' drives ButtonX2). When changing one of these lines, match the control by its name, not
        ' by its position in the list.
        If Not SecurityAppAccess("FRM.EMPRESA.DEPARTAMENTOS", "L") Then ButtonX2.Enabled = False
        If Not SecurityAppAccess("FRM.EMPRESA.ARMAZENS", "L") Then ButtonX3.Enabled = False
        If Not SecurityAppAccess("FRM.EMPRESA.CAVALETES", "L") Then ButtonX4.Enabled = False
        If Not SecurityAppAccess("FRM.EMPRESA.OBRAS", "L") Then ButtonX25.Enabled = False
        If Not SecurityAppAccess("FRM.EMPRESA.INFOEMPRESA", "L") Then ButtonX24.Enabled = False
        If Not SecurityAppAccess("FRM.EMPRESA.FABRICANTES_MAQUINAS", "L") Then ButtonX28.Enabled = False
        If Not SecurityAppAccess("FRM.EMPRESA.MAQUINAS", "L") Then ButtonX27.Enabled = False
        If Not SecurityAppAccess("FRM.EMPRESA.LINHAS_MAQUINAS", "L") Then ButtonX26.Enabled = False

        '* FRM.OUTROS *'
        If Not SecurityAppAccess("FRM.OUTROS.PAISES", "L") Then ButtonX10.Enabled = False
        ' These keys share the FRM.OUTROS prefix with the later ribbon items in the OUTROS group,
        ' but every string is distinct. Granting one key never covers a control in the other
        ' group.
        If Not SecurityAppAccess("FRM.OUTROS.TIPOS_MOEDA", "L") Then ButtonX9.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.TIPOS_IVA", "L") Then ButtonX8.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.TIPOS_DESCONTOS", "L") Then ButtonX7.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.COND_PAGAMENTO", "L") Then ButtonX6.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.VIATURAS", "L") Then ButtonX15.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.ZONAS", "L") Then ButtonX14.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.UMEDIDA", "L") Then ButtonX12.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.CORES", "L") Then ButtonX1.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.MODOS_CALCULO", "L") Then ButtonX11.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.BANCOS", "L") Then ButtonX21.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.TIPOS_DE_CLIENTES", "L") Then ButtonX32.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.AGRFORMAS", "L") Then ButtonX31.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.AGRDIMENSIONAIS", "L") Then ButtonX30.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.TIPOS_TRANSFORMACOES", "L") Then ButtonX29.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.GRUPOSTRABALHO", "L") Then ButtonX33.Enabled = False

        '* FRM.UTILIZADORES *'
        If Not SecurityAppAccess("FRM.UTILIZADORES.UTILIZADORES", "L") Then ButtonX16.Enabled = False
        ' The login-change button has its own key, so a user refused FRM.UTILIZADORES.UTILIZADORES
        ' can still have ButtonX13 enabled, and the reverse also holds.
        If Not SecurityAppAccess("FRM.UTILIZADORES.ALT_LOGIN", "L") Then ButtonX13.Enabled = False

        '* BTN.IDIOMA *'
        If Not SecurityAppAccess("BTN.IDIOMA.PORTUGUES", "L") Then ButtonX20.Enabled = False
        ' Each language button answers only to its own key. If all five keys are refused, no
        ' language button stays enabled, and nothing in this routine re-enables one as a fallback.
        If Not SecurityAppAccess("BTN.IDIOMA.INGLES", "L") Then ButtonX19.Enabled = False
        If Not SecurityAppAccess("BTN.IDIOMA.FRANCES", "L") Then ButtonX18.Enabled = False
        If Not SecurityAppAccess("BTN.IDIOMA.ESPANHOL", "L") Then ButtonX17.Enabled = False
        If Not SecurityAppAccess("BTN.IDIOMA.ITALIANO", "L") Then ButtonX23.Enabled = False

        '* BTN.IMPORTAR_EXPORTAR *'
        If Not SecurityAppAccess("FRM.IMPORTAR_EXPORTAR.EXPORTA_INFOLOGIANEW", "L") Then ButtonX22.Enabled = False
        ' Two different keys end in FRMSAFT10401: this one drives ButtonX35, and
        ' "FRM.OUTROS.FRMSAFT10401" further down drives ButtonItem38. The two controls can
        ' therefore be in different states for the same user.
        If Not SecurityAppAccess("FRM.IMPORTAR_EXPORTAR.FRMSAFT10401", "L") Then ButtonX35.Enabled = False
        If Not SecurityAppAccess("FRM.IMPORTAR_EXPORTAR.COMUNICASTOCKS", "L") Then ButtonX34.Enabled = False
        ' Prefixes vary within a group: PID. here, RPT. in the maps and current-account groups,
        ' and BTN. for languages. Each key is passed exactly as written, so a new line must copy
        ' the full string, prefix included.
        If Not SecurityAppAccess("PID.IMPORTAR_EXPORTAR.COPIA_SEGURANCA", "L") Then ButtonX36.Enabled = False

        '* BTN.CONFIGURACOES *'
        If Not SecurityAppAccess("FRM.CONFIGURACOES", "L") Then ButtonItem42.Enabled = False

        '** BOTÕES - ITEMS**'
        '* TABELAS *'
        If Not SecurityAppAccess("FRM.TABELAS.PRODUTOS", "L") Then ButtonItem19.Enabled = False
        ' BtnCompositeProduct and BtnCompositeWork sit among the numbered ButtonItem controls but
        ' follow the same FRM.TABELAS key pattern, so they are gated the same way.
        If Not SecurityAppAccess("FRM.TABELAS.FRMGROUPEDPRODUCT", "L") Then BtnCompositeProduct.Enabled = False
        If Not SecurityAppAccess("FRM.TABELAS.CATEGORIAS", "L") Then ButtonItem20.Enabled = False
        If Not SecurityAppAccess("FRM.TABELAS.TABELA_PRECOS", "L") Then ButtonItem21.Enabled = False
        If Not SecurityAppAccess("FRM.TABELAS.FRMCOMPOSITEWORK", "L") Then BtnCompositeWork.Enabled = False
        If Not SecurityAppAccess("FRM.TABELAS.CLIENTES", "L") Then ButtonItem23.Enabled = False
        If Not SecurityAppAccess("FRM.TABELAS.GRUPOS_CLIENTES", "L") Then ButtonItem24.Enabled = False
        If Not SecurityAppAccess("FRM.TABELAS.TIPOS_RAPPEL", "L") Then ButtonItem26.Enabled = False
        If Not SecurityAppAccess("FRM.TABELAS.FORNECEDORES", "L") Then ButtonItem27.Enabled = False
        If Not SecurityAppAccess("FRM.TABELAS.CENTROSCUSTOS", "L") Then ButtonItem108.Enabled = False

        '* VENDAS *'
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.ORCAMENTOS", "L") Then ButtonItem28.Enabled = False
        ' Nested keys are checked separately. A False answer for ORDENS_PRODUCAO disables
        ' ButtonItem29 but not ButtonItem39, ButtonItem40 or ButtonItem81, which depend only on
        ' their own longer keys ending in AUTOMATICA, MANUAL and NAO_CONFORME.
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO", "L") Then ButtonItem29.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO.AUTOMATICA", "L") Then ButtonItem39.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO.MANUAL", "L") Then ButtonItem40.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO.NAO_CONFORME", "L") Then ButtonItem81.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.ORDENS_PRODUCAO_MONTAGEM", "L") Then ButtonItem82.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.FATURAS", "L") Then ButtonItem30.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.GUIAS", "L") Then ButtonItem31.Enabled = False
        ' The same rule applies to guides: refusing FRM.VENDAS.DOCUMENTOS.GUIAS disables
        ' ButtonItem31 only. ButtonItem35, ButtonItem36, ButtonItem37 and ButtonItem83 each follow
        ' their own sub-key.
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.GUIAS.TRANSPORTE", "L") Then ButtonItem35.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.GUIAS.REMESSA", "L") Then ButtonItem36.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.GUIAS.DEVOLUCAO", "L") Then ButtonItem37.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.GUIAS.OBRAS", "L") Then ButtonItem83.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.NOTAS_DEBITO", "L") Then ButtonItem32.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.NOTAS_CREDITO", "L") Then ButtonItem33.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.FATURAS_SIMPLIFICADAS", "L") Then ButtonItem34.Enabled = False
        ' Key strings do not have to follow the DOCUMENTOS naming used around them. This one and
        ' the next are plain strings like the rest and drive the Btn-named controls.
        If Not SecurityAppAccess("FRM.VENDAS.FRMDOWNPAYMENTS", "L") Then BtnDownPayments.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.FATURAS_RECIBO", "L") Then BtnFacturasRecibo.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.PAGAMENTOS_AUTOMATICOS_CLIENTESNEW", "L") Then ButtonItem44.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.TALAODEPOSITO", "L") Then ButtonItem47.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.CONTROLO_LINHAS", "L") Then ButtonItem50.Enabled = False

        '* COMPRAS *'
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.ENCOMENDAS", "L") Then ButtonItem46.Enabled = False
        ' Purchase keys mirror the sales names under FRM.COMPRAS but are separate permissions. For
        ' example, FRM.COMPRAS.DOCUMENTOS.FATURAS drives ButtonItem52, while
        ' FRM.VENDAS.DOCUMENTOS.FATURAS drives ButtonItem30.
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.FATURAS", "L") Then ButtonItem52.Enabled = False
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.GUIAS", "L") Then ButtonItem53.Enabled = False
        ' As with sales, the guide sub-keys (TRANSPORTE through MOVIMENTACAO_ACTIVOS_PROPRIOS) are
        ' independent of FRM.COMPRAS.DOCUMENTOS.GUIAS. Refusing only the parent key leaves
        ' ButtonItem54 to ButtonItem57 and ButtonItem96 untouched.
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.GUIAS.TRANSPORTE", "L") Then ButtonItem54.Enabled = False
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.GUIAS.REMESSA", "L") Then ButtonItem55.Enabled = False
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.GUIAS.DEVOLUCAO", "L") Then ButtonItem56.Enabled = False
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.GUIAS.EMPRESTIMO", "L") Then ButtonItem57.Enabled = False
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.GUIAS.MOVIMENTACAO_ACTIVOS_PROPRIOS", "L") Then ButtonItem96.Enabled = False
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.NOTAS_DEBITO", "L") Then ButtonItem58.Enabled = False
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.NOTAS_CREDITO", "L") Then ButtonItem59.Enabled = False
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.NAO_CONFORMIDADE", "L") Then ButtonItem60.Enabled = False
        If Not SecurityAppAccess("FRM.COMPRAS.DOCUMENTOS.FATURAS_SIMPLIFICADAS", "L") Then ButtonItem89.Enabled = False
        If Not SecurityAppAccess("FRM.COMPRAS.RECIBOS_FOR", "L") Then ButtonItem61.Enabled = False
        If Not SecurityAppAccess("FRM.COMPRAS.PAGAMENTOS_AUTOMATICOS_FORNECEDORESNEW", "L") Then ButtonItem62.Enabled = False

        '* MAPAS *'
        If Not SecurityAppAccess("FRM.MAPAS.INTRASTAT", "L") Then ButtonItem67.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.VENDASARTIGOS", "L") Then ButtonItem68.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.VENDAS_POR_CLIENTE", "L") Then ButtonItem84.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.RESUMO_VENDAS", "L") Then ButtonItem64.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.VENDASPORGRUPOCLIENTES", "L") Then ButtonItem65.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.COMISSOES_VENDEDOR", "L") Then ButtonItem92.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.RESUMO_COMPRAS", "L") Then ButtonItem48.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.COMPRASARTIGOS", "L") Then ButtonItem95.Enabled = False
        ' RPT-prefixed keys sit among FRM keys in the maps group and are handled identically, as a
        ' single string passed with "L".
        If Not SecurityAppAccess("RPT.MAPAS.LISTAGEM_ARTIGOS", "L") Then ButtonItem78.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.ACTUALIZA_STOCK", "L") Then ButtonItem79.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.INVENTARIO", "L") Then ButtonItem80.Enabled = False
        If Not SecurityAppAccess("RPT.MAPAS.STOCK_MINIMO", "L") Then ButtonItem93.Enabled = False
        If Not SecurityAppAccess("RPT.MAPAS.STOCK_ENCOMENDADO", "L") Then ButtonItem94.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.MAPADESPESAS", "L") Then ButtonItem99.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.TOP10CLIENTES", "L") Then ButtonItem103.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.ANALISECLIENTES", "L") Then ButtonItem104.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.RECAPITULATIVO", "L") Then ButtonItem105.Enabled = False
        ' ButtonItem8 is gated by a maps key, while ButtonItem5 to ButtonItem13 mostly fall under
        ' production. A control's number gives no hint of which group or key controls it.
        If Not SecurityAppAccess("FRM.MAPAS.LISTESTORCAMENTOS", "L") Then ButtonItem8.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.RECAPITULATIVOFOR", "L") Then ButtonItem51.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.MAPASCENTROSCUSTOS", "L") Then ButtonItem49.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.RETENCOES_CLIENTES", "L") Then ButtonItem101.Enabled = False
        If Not SecurityAppAccess("FRM.MAPAS.RETENCOES_FORNECEDORES", "L") Then ButtonItem102.Enabled = False

        '* CONTAS CORRENTES *'
        If Not SecurityAppAccess("FRM.CONTAS_CORRENTES.CONTROLO_DEB_CLIENTES", "L") Then ButtonItem74.Enabled = False
        ' Customer and supplier versions use separate keys, often differing only by a _FOR or
        ' FORNECEDORES suffix. For example, LETRAS drives ButtonItem66 and LETRAS_FOR drives
        ' ButtonItem106, so each side must be granted on its own.
        If Not SecurityAppAccess("RPT.CONTAS_CORRENTES.MAPAGERALDEBITOS", "L") Then ButtonItem75.Enabled = False
        If Not SecurityAppAccess("RPT.CONTAS_CORRENTES.MAPADEBITOSMENSAL", "L") Then ButtonItem76.Enabled = False
        If Not SecurityAppAccess("FRM.CONTAS_CORRENTES.LETRAS", "L") Then ButtonItem66.Enabled = False
        If Not SecurityAppAccess("FRM.CONTAS_CORRENTES.CONTROLO_DEB_FORNECEDORES", "L") Then ButtonItem69.Enabled = False
        If Not SecurityAppAccess("RPT.CONTAS_CORRENTES.MAPAGERALDEBITOSFORNECEDORES", "L") Then ButtonItem70.Enabled = False
        If Not SecurityAppAccess("RPT.CONTAS_CORRENTES.MAPADEBITOSMENSAL_FOR", "L") Then ButtonItem71.Enabled = False
        If Not SecurityAppAccess("FRM.CONTAS_CORRENTES.LETRAS_FOR", "L") Then ButtonItem106.Enabled = False
        If Not SecurityAppAccess("FRM.CONTAS_CORRENTES.CONTACORRENTE_CLIENTESNEW", "L") Then ButtonItem72.Enabled = False
        If Not SecurityAppAccess("FRM.CONTAS_CORRENTES.CONTACORRENTE_FORNECEDORESNEW", "L") Then ButtonItem73.Enabled = False
        If Not SecurityAppAccess("FRM.CONTAS_CORRENTES.BALANCETE", "L") Then ButtonItem90.Enabled = False
        If Not SecurityAppAccess("FRM.CONTAS_CORRENTES.BALANCETE_FOR", "L") Then ButtonItem91.Enabled = False
        If Not SecurityAppAccess("FRM.CONTAS_CORRENTES.RESPAGAMENTOS", "L") Then ButtonItem97.Enabled = False
        If Not SecurityAppAccess("FRM.CONTAS_CORRENTES.RESPAGAMENTOS_FOR", "L") Then ButtonItem98.Enabled = False

        '* PRODUCAO *'
        If Not SecurityAppAccess("FRM.PRODUCAO.FILTRA_OPTIMIZACAO", "L") Then ButtonItem6.Enabled = False
        ' Production buttons are checked only against FRM.PRODUCAO keys. Refusing MNU.PRODUCAO
        ' disables RibbonTabItem6 but does not run any of these lines differently.
        If Not SecurityAppAccess("FRM.PRODUCAO.LOTES_OPS", "L") Then ButtonItem11.Enabled = False
        If Not SecurityAppAccess("FRM.PRODUCAO.CONFATORDERS", "L") Then ButtonItem88.Enabled = False
        If Not SecurityAppAccess("FRM.PRODUCAO.CONFIRMATRABALHOS", "L") Then ButtonItem7.Enabled = False
        If Not SecurityAppAccess("FRM.PRODUCAO.CONTROLO_PRODUCAO", "L") Then ButtonItem9.Enabled = False
        If Not SecurityAppAccess("FRM.PRODUCAO.LOTES_TEMPERA", "L") Then ButtonItem5.Enabled = False
        If Not SecurityAppAccess("FRM.PRODUCAO.LOTES_TEMPERA_VW", "L") Then ButtonItem10.Enabled = False
        If Not SecurityAppAccess("FRM.PRODUCAO.DRAW_PERFIL", "L") Then ButtonItem107.Enabled = False
        If Not SecurityAppAccess("FRM.PRODUCAO.PRODUTOS", "L") Then ButtonItem13.Enabled = False
        If Not SecurityAppAccess("FRM.PRODUCAO.MAPA_TRABALHOS", "L") Then ButtonItem12.Enabled = False
        ' BtnCapacity is the only Btn-named control in the production group; its key follows the
        ' FRMCAPACITY spelling, which must match exactly.
        If Not SecurityAppAccess("FRM.PRODUCAO.FRMCAPACITY", "L") Then BtnCapacity.Enabled = False

        '* OUTROS *'
        If Not SecurityAppAccess("FRM.OUTROS.SMSS", "L") Then ButtonItem25.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.FRMSAFT10401", "L") Then ButtonItem38.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.VERCHANGES", "L") Then ButtonItem100.Enabled = False
        ' Like the PID key under import and export, this line uses a PID. prefix inside a group of
        ' FRM keys. The prefix is part of the string and is not interpreted here.
        If Not SecurityAppAccess("PID.OUTROS.PELVALIX", "L") Then ButtonItem86.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.FRMAUDITARDOCS", "L") Then BtnAuditarDocs.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.FRMVERIFYDATABASE", "L") Then BtnDatabaseVerify.Enabled = False

        '* AJUDA *'
        If Not SecurityAppAccess("FRM.AJUDA.AJUDA", "L") Then ButtonItem85.Enabled = False
        ' Help items are gated too, so a user can be refused even the about box. Both keys are
        ' checked regardless of the answer for MNU.AJUDA.
        If Not SecurityAppAccess("FRM.AJUDA.ABOUTBOX1", "L") Then ButtonItem87.Enabled = False

        '** MANAGEMENT BUTTONS - ITEMS**'
        If Not SecurityAppAccess("MNU.GESTAO", "L") Then TabProductManagement.Enabled = False
        ' TabProductManagement follows MNU.GESTAO, but of its four buttons only
        ' BtnProductManagement uses a GESTAO key. The other three use FRM.TABELAS and FRM.OUTROS
        ' keys, so refusing every GESTAO key still leaves those three buttons enabled when their
        ' own keys are granted.
        If Not SecurityAppAccess("FRM.GESTAO.CHECKINGACCOUNTPRODUCT", "L") Then BtnProductManagement.Enabled = False
        If Not SecurityAppAccess("FRM.TABELAS.STOCK", "L") Then BtnItemStock.Enabled = False
        If Not SecurityAppAccess("FRM.OUTROS.STOCKZERO", "L") Then BtnStockZero.Enabled = False
        ' A control added to the form without a line here is never touched by this routine and
        ' stays enabled for every user.
        If Not SecurityAppAccess("FRM.OUTROS.STOCKMANUAL", "L") Then BtnStockManual.Enabled = False

    End Sub

End Class
