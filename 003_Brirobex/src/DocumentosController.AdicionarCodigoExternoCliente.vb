Imports BrirobexComponents

Partial Public Class DocumentosController

    ''' <summary>
    ''' Adds a customer's external codes as lines of a customer sales document, or changes the
    ''' quantity of a group already on it. There are three modes. With isGrouped False, one code is
    ''' picked in a dialog. With isGrouped True and no dictionary, a group is picked in a dialog.
    ''' With isGrouped True and a dictionary, the dictionary's single entry maps a group header id
    ''' to its new quantity, and that group's existing lines are updated in place. Returns False on
    ''' cancel or any failure, usually after a warning message. With
    ''' hasGroupedExternalCodeValidation, adding a group already on the document is refused, and the
    ''' service line may be reordered.
    ''' </summary>
    Public Function AdicionarCodigoExternoCliente(documentoCbId As Long, isGrouped As Boolean, Optional groupedExternalCodeQuantityChange As Dictionary(Of Integer, Decimal) = Nothing, Optional ByVal hasGroupedExternalCodeValidation As Boolean = False) As Boolean
        'Checks
        Dim configuracao As Model.ConfiguracoesTable = Nothing
        Dim documentoCb As Model.DocumentoCbTable = Nothing
        Dim cliente As Model.ClientesTable = Nothing
        Dim tipoIva As Model.TiposIvaTable = Nothing
        Dim tipoRappel As Model.TipoRappelTable = Nothing
        Dim produto1 As Model.ProdutosTable = Nothing
        Dim produto2 As Model.ProdutosTable = Nothing
        Dim produto3 As Model.ProdutosTable = Nothing
        Dim atipica1 As Model.ProdutosClientesTable = Nothing
        Dim atipica2 As Model.ProdutosClientesTable = Nothing
        Dim atipica3 As Model.ProdutosClientesTable = Nothing
        Dim precosInfo1 As Model.TbPrecosLnTable = Nothing
        Dim precosInfo2 As Model.TbPrecosLnTable = Nothing
        Dim precosInfo3 As Model.TbPrecosLnTable = Nothing
        Dim documentoLn As Model.DocumentoLnTable = Nothing
        Dim documentoWorkCb As Model.DocumentoWorkCbTable = Nothing
        Dim modoCalculo As Model.ModoCalculoTable = Nothing
        Dim codExtCliDxfDraw As Model.CodExtCliDxfDrawTable = Nothing
        Dim dxfDraw As Model.DxfDrawTable = Nothing
        Dim codigosExternosCliente As List(Of Model.CodigosExternosClienteCbTable) = Nothing
        Dim groupedExternalCodeHeader As Model.GroupedExternalCodeHeaderTable = Nothing
        Dim externalCodeDictionary As Dictionary(Of Integer, String) = Nothing
        Dim documentoLinesDictionary As Dictionary(Of String, Model.DocumentoLnTable) = Nothing
        Dim codigosExternosClienteDictionary As Dictionary(Of String, Model.CodigosExternosClienteLnTable) = Nothing
        Dim groupedExternalCodeDictionary As Dictionary(Of String, Model.GroupedExternalCodeBodyTable) = Nothing
        Dim totalGroupedPriceBefore As New Decimal
        totalGroupedPriceBefore = 0
        Dim totalGroupedPrice As New Decimal
        totalGroupedPrice = 0

        ' The configuration is loaded first, and each value checked below must be present. The
        ' first missing value ends the method with its own warning and False. No transaction is
        ' open yet, so these early returns have nothing to undo.
        configuracao = LoadConfiguracao()
        If IsNothing(configuracao) Then
            MessageBox.Show("Erro ao carregar configuração!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' DescontosTProd decides, when the price table applies, whether a line takes only the
        ' customer's DescVS or its three general discounts.
        If IsNothing(configuracao.DescontosTProd) Then
            MessageBox.Show("Erro ao verificar tipo de desconto (produto / global)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' Usar_Agravamentos is what the line's Agravamentos flag falls back to when the external
        ' code gives none.
        If IsNothing(configuracao.Usar_Agravamentos) Then
            MessageBox.Show("Erro ao verificar uso de agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' ArredondaCm and Factura_Multiplos are later set to False on this in-memory object for
        ' lines without aggravations. They only need to exist at this point.
        If IsNothing(configuracao.ArredondaCm) Then
            MessageBox.Show("Erro ao verificar arredondamento ao cm!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' The six minimum billing areas checked from here, AgrDimensionaisMin among them, are the
        ' values later set to 0 in memory for lines without aggravations.
        If IsNothing(configuracao.AreaVSmin) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação para vidro simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.MinTemperado) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação para vidro temperado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.AreaVImin) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação para vidro impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.AreaVLmin) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação para vidro laminado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.AgrDimensionaisMin) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação para vidro duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.AreaVTmin) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação para vidro triplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' The multiples flag and the six per-type multiples follow, in the same order of glass
        ' types as the minimum areas.
        If IsNothing(configuracao.Factura_Multiplos) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.Multiplo_Simples) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos para vidro simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.Multiplo_Temperado) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos para vidro temperado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.Multiplo_Impresso) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos para vidro impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.Multiplo_Laminado) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos para vidro laminado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.Multiplo_Duplo) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos para vidro duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.Multiplo_Triplo) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos para vidro triplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' The six aggravation values are checked first, then their six limits, each in the same
        ' order of glass types.
        If IsNothing(configuracao.AgrAMVTMP) Then
            MessageBox.Show("Erro ao verificar agravamento para vidro temperado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.AgrAMVI) Then
            MessageBox.Show("Erro ao verificar agravamento para vidro impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.AgrAMVL) Then
            MessageBox.Show("Erro ao verificar agravamento para vidro laminado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.AgrAMVS) Then
            MessageBox.Show("Erro ao verificar agravamento para vidro simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.AgrAMVD) Then
            MessageBox.Show("Erro ao verificar agravamento para vidro duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.AgrAMVT) Then
            MessageBox.Show("Erro ao verificar agravamento para vidro triplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.LimAgrAMVTMP) Then
            MessageBox.Show("Erro ao verificar limite de agravamento para vidro temperado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.LimAgrAMVI) Then
            MessageBox.Show("Erro ao verificar limite de agravamento para vidro impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.LimAgrAMVL) Then
            MessageBox.Show("Erro ao verificar limite de agravamento para vidro laminado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.LimAgrAMVS) Then
            MessageBox.Show("Erro ao verificar limite de agravamento para vidro simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.LimAgrAMVD) Then
            MessageBox.Show("Erro ao verificar limite de agravamento para vidro duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(configuracao.LimAgrAMVT) Then
            MessageBox.Show("Erro ao verificar limite de agravamento para vidro triplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' AreaMinPrecoBase is the last configuration value that must be present before the
        ' document is read.
        If IsNothing(configuracao.AreaMinPrecoBase) Then
            MessageBox.Show("Erro ao verificar agravamento de área mínima apenas sobre preço base!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' The header is built from the id and read with Refresh. A False Refresh is the only sign
        ' of a read failure, and it ends the method before any dialog opens.
        documentoCb = New Model.DocumentoCbTable(_modelContext, documentoCbId, Nothing)
        If Not documentoCb.Refresh() Then
            MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(documentoCb.Tipo_Doc) Then
            MessageBox.Show("Erro ao obter tipo de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' A document whose type is not a customer type, or one already marked Emitir, ends with
        ' False and no message. The caller gets the same result as for a cancelled dialog.
        If Not Model.DocumentoCbTable.TipoDocumentosCliente.Contains(documentoCb.Tipo_Doc.Value) Then
            Return False
        End If
        If documentoCb.Emitir Then
            Return False
        End If

        ' The customer comes from the document header, so every line priced below uses that
        ' customer's discounts, minimums and VAT.
        cliente = documentoCb.GetCliente()
        If IsNothing(cliente) Then
            MessageBox.Show("Erro ao ler cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.EntityId) Then
            MessageBox.Show("Erro ao obter cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' Each customer discount must be present and between 0 and 100, with both bounds
        ' inclusive. Example: 100 passes and 100.5 is refused. Presence is always checked before
        ' range, so the comparison never sees Nothing.
        If IsNothing(cliente.DescVS) Then
            MessageBox.Show("Erro ao obter desconto de vidro simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If cliente.DescVS < 0 Or cliente.DescVS > 100 Then
            MessageBox.Show("Erro: o desconto de vidro simples tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.DescVD) Then
            MessageBox.Show("Erro ao obter desconto de vidro duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If cliente.DescVD < 0 Or cliente.DescVD > 100 Then
            MessageBox.Show("Erro: o desconto de vidro duplo tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.DescVT) Then
            MessageBox.Show("Erro ao obter desconto de vidro triplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If cliente.DescVT < 0 Or cliente.DescVT > 100 Then
            MessageBox.Show("Erro: o desconto de vidro triplo tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.DescVTp) Then
            MessageBox.Show("Erro ao obter desconto de vidro temperado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If cliente.DescVTp < 0 Or cliente.DescVTp > 100 Then
            MessageBox.Show("Erro: o desconto de vidro temperado tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.DescPC) Then
            MessageBox.Show("Erro ao obter desconto de peças!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If cliente.DescPC < 0 Or cliente.DescPC > 100 Then
            MessageBox.Show("Erro: o desconto das peças tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.Desconto_PP) Then
            MessageBox.Show("Erro ao obter desconto de pronto pagamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If cliente.Desconto_PP < 0 Or cliente.Desconto_PP > 100 Then
            MessageBox.Show("Erro: o desconto de pronto pagamento tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.Desconto_1) Then
            MessageBox.Show("Erro ao obter desconto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If cliente.Desconto_1 < 0 Or cliente.Desconto_1 > 100 Then
            MessageBox.Show("Erro: o desconto #1 tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.Desconto_2) Then
            MessageBox.Show("Erro ao obter desconto #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If cliente.Desconto_2 < 0 Or cliente.Desconto_2 > 100 Then
            MessageBox.Show("Erro: o desconto #2 tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.Desconto_3) Then
            MessageBox.Show("Erro ao obter desconto #3!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If cliente.Desconto_3 < 0 Or cliente.Desconto_3 > 100 Then
            MessageBox.Show("Erro: o desconto #3 tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' The customer's minimum areas, multiples, aggravations and limits must be present as
        ' well, even though the minimum areas are set to 0 in memory later for lines without
        ' aggravations.
        If IsNothing(cliente.AreaVSmin) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação do cliente para vidro simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.AreaVTempMin) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação do cliente para vidro temperado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.AreaVImin) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação do cliente para vidro impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.AreaVLmin) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação do cliente para vidro laminado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.AreaVDmin) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação do cliente para vidro duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.AreaVTmin) Then
            MessageBox.Show("Erro ao verificar área mínima de faturação do cliente para vidro triplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.Multiplo_Simples) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos do cliente para vidro simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.Multiplo_Temperado) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos do cliente para vidro temperado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.Multiplo_Impresso) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos do cliente para vidro impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.Multiplo_Laminado) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos do cliente para vidro laminado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.Multiplo_Duplo) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos do cliente para vidro duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.Multiplo_Triplo) Then
            MessageBox.Show("Erro ao verificar faturação por múltiplos do cliente para vidro triplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.AgrAMVTMP) Then
            MessageBox.Show("Erro ao verificar agravamento do cliente para vidro temperado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.AgrAMVI) Then
            MessageBox.Show("Erro ao verificar agravamento do cliente para vidro impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.AgrAMVL) Then
            MessageBox.Show("Erro ao verificar agravamento do cliente para vidro laminado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.AgrAMVS) Then
            MessageBox.Show("Erro ao verificar agravamento do cliente para vidro simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.AgrAMVD) Then
            MessageBox.Show("Erro ao verificar agravamento do cliente para vidro duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.AgrAMVT) Then
            MessageBox.Show("Erro ao verificar agravamento do cliente para vidro triplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.LimAgrAMVTMP) Then
            MessageBox.Show("Erro ao verificar limite de agravamento do cliente para vidro temperado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.LimAgrAMVI) Then
            MessageBox.Show("Erro ao verificar limite de agravamento do cliente para vidro impresso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.LimAgrAMVL) Then
            MessageBox.Show("Erro ao verificar limite de agravamento do cliente para vidro laminado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.LimAgrAMVS) Then
            MessageBox.Show("Erro ao verificar limite de agravamento do cliente para vidro simples!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.LimAgrAMVD) Then
            MessageBox.Show("Erro ao verificar limite de agravamento do cliente para vidro duplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(cliente.LimAgrAMVT) Then
            MessageBox.Show("Erro ao verificar limite de agravamento do cliente para vidro triplo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' The VAT type comes from the customer. Its rate is what a line takes as Taxa_Iva when it
        ' is not exempt.
        tipoIva = cliente.GetTipoIva()
        If IsNothing(tipoIva) Then
            MessageBox.Show("Erro ao ler tipo de IVA de cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(tipoIva.EntityId) Then
            MessageBox.Show("Erro ao obter tipo de IVA de cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(tipoIva.Taxa) Then
            MessageBox.Show("Não existe taxa de IVA definida para o cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' A zero-rate customer needs both an exemption regime text and a code, each non-blank. The
        ' Nothing check comes before the blank check, so the Trim guarded by AndAlso only runs on
        ' a value already known to exist. Customers with a non-zero rate skip all four checks.
        If tipoIva.Taxa = 0 And IsNothing(cliente.RIsencao) Then
            MessageBox.Show("Não existe Regime de Isenção de IVA definida para o cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If tipoIva.Taxa = 0 AndAlso cliente.RIsencao.Trim = "" Then
            MessageBox.Show("O Regime de Isenção de IVA definido para o cliente não pode ser vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If tipoIva.Taxa = 0 And IsNothing(cliente.RIsencaoCode) Then
            MessageBox.Show("Não existe Código de Regime de Isenção de IVA definida para o cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        ' A zero-rate customer whose regime code is "M17" is refused with the same message as a
        ' blank code.
        If tipoIva.Taxa = 0 AndAlso (cliente.RIsencaoCode.Trim = "" Or cliente.RIsencaoCode.Trim = "M17") Then
            MessageBox.Show("O Código de Regime de Isenção de IVA definido para o cliente não pode ser vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' A failed rappel read stops the method. A rappel record without EntityId is treated as no
        ' rappel at all.
        tipoRappel = cliente.GetRappel()
        If IsNothing(tipoRappel) Then
            MessageBox.Show("Erro ao ler tipo de Rappel de cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        If IsNothing(tipoRappel.EntityId) Then
            tipoRappel = Nothing
        End If

        ' Defaults for the non-grouped path. Quantity 1 leaves every quantity product below
        ' unchanged, and group id 0 means new lines are created rather than existing ones changed.
        Dim groupedExternalCodeQuantity As New Decimal
        groupedExternalCodeQuantity = 1
        Dim groupedExternalCodeId As New Integer
        groupedExternalCodeId = 0
        ' groupedExternalCodeQuantityChange2 holds the new group quantity from the caller's
        ' dictionary. It stays 0 when no dictionary is given.
        Dim groupedExternalCodeQuantityChange2 As New Decimal
        groupedExternalCodeQuantityChange2 = 0

        ' A dictionary with other than exactly one entry ends silently with False. The existing
        ' lines are loaded so that each code's line can be found again further down.
        If Not IsNothing(groupedExternalCodeQuantityChange) Then
            If groupedExternalCodeQuantityChange.Count <> 1 Then
                Return False
            End If

            ' The single key becomes the group header id, and the single value becomes the new
            ' group quantity. Example: an entry 42 → 3 sets group 42's lines to group quantity 3,
            ' so a code quantity of 2 gives 6.
            groupedExternalCodeId = groupedExternalCodeQuantityChange.Keys.First
            groupedExternalCodeQuantityChange2 = groupedExternalCodeQuantityChange.Values.First

            ' The document's current lines are read only in this mode. Later they are searched by
            ' group id and code id to find the line to change.
            documentoLinesDictionary = documentoCb.GetLines()
            If IsNothing(documentoLinesDictionary) Then
                MessageBox.Show("Erro ao ler corpo do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        End If

        ' externalCodeDictionary collects the external code ids to process, and only its keys are
        ' used afterwards. codigosExternosCliente then receives one loaded code per id, each with
        ' Quant set, and the transaction loop walks that list in order.
        externalCodeDictionary = New Dictionary(Of Integer, String)
        codigosExternosCliente = New List(Of Model.CodigosExternosClienteCbTable)
        If isGrouped Then
            ' From here until the loop, groupedExternalCodeId 0 means lines are being added and
            ' any other value means an existing group's quantity is being changed.
            If groupedExternalCodeId = 0 Then
                ' The group picker opens for this customer in Pick mode. Any result other than OK
                ' returns False before a transaction is started.
                Dim formGroupedExternalCodes = New FrmGroupedExternalCodes(cliente.EntityId, "Pick")
                If formGroupedExternalCodes.ShowDialog() <> DialogResult.OK Then
                    Return False
                End If

                ' The selected row supplies the group quantity, so a dialog closed with OK but
                ' with no current row is refused.
                If IsNothing(formGroupedExternalCodes.DgvMain.CurrentRow) Then
                    MessageBox.Show("Erro ao ler linha de código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' Every read of the quantity cell is inside this Try. Any exception, including a
                ' failed conversion of the cell's object value, ends with a warning and False.
                Try
                    ' An empty quantity cell is taken as 1. Blank, non-numeric or negative values
                    ' are refused. Zero passes this check.
                    If IsNothing(formGroupedExternalCodes.DgvMain.CurrentRow.Cells("DgcQuantity").Value) Then
                        formGroupedExternalCodes.DgvMain.CurrentRow.Cells("DgcQuantity").Value = 1
                    End If
                    ' A cell holding only spaces is refused here. The step above replaces only a
                    ' cell holding Nothing.
                    If formGroupedExternalCodes.DgvMain.CurrentRow.Cells("DgcQuantity").Value.ToString().Trim().Length = 0 Then
                        MessageBox.Show("Erro ao ler quantidade de código externo agrupado (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If

                    If Not IsNumeric(formGroupedExternalCodes.DgvMain.CurrentRow.Cells("DgcQuantity").Value) Then
                        MessageBox.Show("Erro ao ler quantidade de código externo agrupado (não numérico)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                    ' The comparison is late-bound on the cell's object value. If the value cannot
                    ' be compared as a number, the Catch below handles it.
                    If formGroupedExternalCodes.DgvMain.CurrentRow.Cells("DgcQuantity").Value < 0 Then
                        MessageBox.Show("Erro ao ler quantidade de código externo agrupado (inválida)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If

                    ' The cell value is converted on assignment. Example: a cell holding 3 gives
                    ' group quantity 3, which later multiplies each code's own quantity.
                    groupedExternalCodeQuantity = formGroupedExternalCodes.DgvMain.CurrentRow.Cells("DgcQuantity").Value
                Catch ex As Exception
                    MessageBox.Show("Erro ao ler quantidade de código externo agrupado (erro desconhecido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End Try

                ' The group header is built from the id in the form's label text, converted with
                ' CInt. It is not read from the database until the Refresh below.
                groupedExternalCodeHeader = New Model.GroupedExternalCodeHeaderTable(_modelContext, CInt(formGroupedExternalCodes.LblID.Text), Nothing)

                If groupedExternalCodeId = 0 Then
                    ' The list box ItemData values are the bodies' external code ids. Each one's
                    ' GroupedExternalCodeBodyTable is found among the group's lines further down.
                    For Each item As Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem In formGroupedExternalCodes.LstExternalCodes.Items
                        ' Dictionary.Add throws when a key is already present, so each ItemData in
                        ' the list box must be unique.
                        externalCodeDictionary.Add(item.ItemData, item.ItemString)
                    Next
                End If
            Else
                ' In change mode no dialog opens. The group quantity comes from the caller's
                ' dictionary, and the header comes from its key.
                groupedExternalCodeQuantity = groupedExternalCodeQuantityChange2
                groupedExternalCodeHeader = New Model.GroupedExternalCodeHeaderTable(_modelContext, groupedExternalCodeId, Nothing)
            End If

            ' Both grouped modes meet here. The header is read first, then its body lines, and a
            ' failure of either ends with False before the transaction starts.
            If Not groupedExternalCodeHeader.Refresh() Then
                MessageBox.Show("Erro ao ler código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' The bodies are keyed by string. Only their values are used below: once for the price
            ' sum and code list, and once to find each picked code's body.
            groupedExternalCodeDictionary = groupedExternalCodeHeader.GetLines()
            If IsNothing(groupedExternalCodeDictionary) Then
                MessageBox.Show("Erro ao ler linhas de código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            If hasGroupedExternalCodeValidation Then
                ' The duplicate check runs only when the caller asks for it, and it tests the
                ' header just read against the document.
                If documentoCb.HasGroupedExternalCode(groupedExternalCodeHeader) Then
                    MessageBox.Show("Erro: o código externo agrupado já se encontra no documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' Both sums are cleared again right before the body pass, so the Amount base covers
            ' only this group's bodies.
            totalGroupedPriceBefore = 0
            totalGroupedPrice = 0
            ' This pass reads every body's external code. It builds the Amount base sum and, in
            ' change mode, the list of code ids to process.
            For Each grpEcBody As Model.GroupedExternalCodeBodyTable In groupedExternalCodeDictionary.Values
                Dim codigosExternosClienteCb = New Model.CodigosExternosClienteCbTable(_modelContext, grpEcBody.ExternalCodeID, Nothing)

                If Not codigosExternosClienteCb.Refresh() Then
                    MessageBox.Show("Erro ao ler código externo de linha de código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' The sum covers manual price times body quantity and ignores the group quantity.
                ' Example: bodies at 40 x 1 and 40 x 2 give 120.
                If groupedExternalCodeHeader.HasAmount Then
                    totalGroupedPriceBefore += (codigosExternosClienteCb.Preco_Manual * grpEcBody.Quantity)
                End If
                ' When changing quantity there is no picker, so the external code ids are taken from
                ' the header's own lines. The string value is only a display text of quantity, code
                ' and price, padded to columns. Only the keys are read later.
                If groupedExternalCodeId > 0 Then
                    externalCodeDictionary.Add(grpEcBody.ExternalCodeID, grpEcBody.Quantity.ToString().PadLeft(10, " ") & " | " & grpEcBody.ExternalCodeCode.PadRight(30, " ") & " | " & ((If(IsNothing(codigosExternosClienteCb.Preco_Manual), "---", codigosExternosClienteCb.Preco_Manual)).ToString().PadLeft(10, " ")))
                End If
            Next

            For Each externalCodeDictionaryItem As KeyValuePair(Of Integer, String) In externalCodeDictionary
                ' Each id to process is matched to the first body with that external code id.
                ' First throws when nothing matches, so every picked id has to belong to this
                ' group. When several bodies share an id, only the first one's quantity is used.
                Dim topGroupedExternalCodeBody = groupedExternalCodeDictionary.Values.First(Function(b) b.ExternalCodeID = externalCodeDictionaryItem.Key)
                ' The matching body is read again before its quantity is copied to the code.
                If Not topGroupedExternalCodeBody.Refresh() Then
                    MessageBox.Show("Erro ao ler linha de código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                ' A fresh code object is loaded for each id, separate from the one read in the
                ' body pass. This object gets Quant and is the one the loop uses.
                codigosExternosCliente.Add(New Model.CodigosExternosClienteCbTable(_modelContext, topGroupedExternalCodeBody.ExternalCodeID, Nothing))
                If Not codigosExternosCliente.Last.Refresh() Then
                    MessageBox.Show("Erro ao ler código externo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                ' Quant is whole. Convert.ToInt32 rounds halves to even, so 2.5 becomes 2 and 3.5
                ' becomes 4.
                codigosExternosCliente.Last.Quant = Convert.ToInt32(topGroupedExternalCodeBody.Quantity)
            Next
        Else
            ' The single-code picker receives the customer's Codigo_Manual and Pick mode.
            ' Cancelling it returns False before any transaction starts.
            Dim codigosExternosClienteForm = New Codigos_Externos_Cliente("Pick", cliente.Codigo_Manual)
            If codigosExternosClienteForm.ShowDialog() <> DialogResult.OK Then
                Return False
            End If

            ' The picked code id is read back from the form's text box. The quantity is 1 unless a
            ' grid row is selected, in which case its second cell gives it.
            codigosExternosCliente.Add(New Model.CodigosExternosClienteCbTable(_modelContext, CLng(codigosExternosClienteForm.Cod_AutoTextBox.Text.Trim), Nothing))
            ' The id text is trimmed and converted with CLng. The code is then read, and a failed
            ' read ends with a warning.
            If Not codigosExternosCliente.Last.Refresh() Then
                MessageBox.Show("Erro ao ler código externo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            codigosExternosCliente.Last.Quant = 1

            If codigosExternosClienteForm.dgvCodigos.SelectedRows.Count > 0 Then
                codigosExternosCliente.Last.Quant = codigosExternosClienteForm.dgvCodigos.SelectedRows(0).Cells(1).Value
            End If
        End If

        ' All dialogs and reads come before this point. From here on, every failure path must call
        ' RollbackTransaction before returning.
        If Not _modelContext.BeginTransaction() Then
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' This counts down once per code, so it is 0 exactly on the last code. The group price
        ' remainder and the extra service line depend on that.
        Dim groupedExternalCodeCount = codigosExternosCliente.Count
        ' topDocumentoLn will hold the first code's line, and serviceExtraTopDocumentoLn the extra
        ' service line if one is made. The reordering after the loop reads both.
        Dim topDocumentoLn As Model.DocumentoLnTable = Nothing
        Dim serviceExtraTopDocumentoLn As Model.DocumentoLnTable = Nothing
        ' Each pass validates one code, then builds a new line or finds the existing one. It
        ' computes area, weight and price, saves the line, and attaches works, drawing and
        ' aggravation rows.
        For Each codigoExternoCliente In codigosExternosCliente
            groupedExternalCodeCount -= 1
            ' External codes must carry a manual price. They may not have nonzero discounts or
            ' aggravations. These rules are checked per code, inside the transaction, so a later
            ' failing code also undoes the lines already saved for earlier ones.
            If IsNothing(codigoExternoCliente.Preco_Manual) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro - Codigos Externos não permitem preço automático!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(codigoExternoCliente.Desconto_1) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter desconto #1 do código externo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If codigoExternoCliente.Desconto_1 < 0 Or codigoExternoCliente.Desconto_1 > 100 Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro: o desconto #1 do código externo tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(codigoExternoCliente.Desconto_2) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter desconto #2 do código externo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If codigoExternoCliente.Desconto_2 < 0 Or codigoExternoCliente.Desconto_2 > 100 Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro: o desconto #2 do código externo tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(codigoExternoCliente.Desconto_3) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter desconto #3 do código externo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If codigoExternoCliente.Desconto_3 < 0 Or codigoExternoCliente.Desconto_3 > 100 Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro: o desconto #3 do código externo tem que estar compreendido entre 0 e 100!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' CInt rounds each discount to a whole number before the comparison, with exact halves
            ' going to even. Example: 0.4 and 0.5 become 0 and pass, while 0.6 becomes 1 and is
            ' refused.
            If CInt(codigoExternoCliente.Desconto_1) <> 0 Or CInt(codigoExternoCliente.Desconto_2) <> 0 Or CInt(codigoExternoCliente.Desconto_3) <> 0 Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro - Codigos Externos não permitem descontos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(codigoExternoCliente.Agravamentos) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro - Codigos Externos não permitem agravamentos automáticos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If codigoExternoCliente.Agravamentos Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro - Codigos Externos não permitem agravamentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Quant was set while the list was built: from the group body, from the picker's grid,
            ' or to the default 1.
            If IsNothing(codigoExternoCliente.Quant) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter quantidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' Zero or negative code quantities are refused here, even though a group quantity of 0
            ' is accepted from the grid.
            If codigoExternoCliente.Quant < 1 Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro: quantidade não pode ser zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' A manual price of exactly 0 passes this check. It later makes PrecoManual False.
            If Not IsNothing(codigoExternoCliente.Preco_Manual) Then
                If codigoExternoCliente.Preco_Manual < 0 Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro: preço não pode ser negativo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' A second product requires CX1, and a third requires CX2. Both are copied to CaixaDp
            ' and CaixaTrp and used in the description.
            If Not IsNothing(codigoExternoCliente.Cod_Prod_2) AndAlso IsNothing(codigoExternoCliente.CX1) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter caixa #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If Not IsNothing(codigoExternoCliente.Cod_Prod_3) AndAlso IsNothing(codigoExternoCliente.CX2) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter caixa #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Product 1 is required. Unlike products 2 and 3, a product 1 without EntityId is an
            ' error. It also needs a non-blank description, a tempered flag, a category and a
            ' laminated flag.
            produto1 = codigoExternoCliente.GetProduto1()
            If IsNothing(produto1) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao ler produto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(produto1.EntityId) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter produto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(produto1.Descricao) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter descrição do produto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If produto1.Descricao.Trim = "" Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro: A descrição do produto #1 não pode ser vazia!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(produto1.TpTemperado) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter informação sobre possibilidade de vidro temperado do produto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(produto1.Categoria) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter categoria do produto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(produto1.Tipo_Prod_2) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter informação sobre a possibilidade de vidro laminado do produto #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' Products 2 and 3 must load without error but may be empty. When present, only a
            ' non-blank description is required of them.
            produto2 = codigoExternoCliente.GetProduto2()
            If IsNothing(produto2) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao ler produto #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' A loaded product without EntityId means the slot is empty. Setting it to Nothing
            ' makes the atípica and price-table checks below skip it.
            If IsNothing(produto2.EntityId) Then
                produto2 = Nothing
            Else
                If IsNothing(produto2.Descricao) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter descrição do produto #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If produto2.Descricao.Trim = "" Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro: A descrição do produto #2 não pode ser vazia!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If
            produto3 = codigoExternoCliente.GetProduto3()
            If IsNothing(produto3) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao ler produto #3!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(produto3.EntityId) Then
                produto3 = Nothing
            Else
                If IsNothing(produto3.Descricao) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter descrição do produto #3!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If produto3.Descricao.Trim = "" Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro: A descrição do produto #3 não pode ser vazia!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The atípica lookup for product 1 must return an object, even if that object turns
            ' out to be empty.
            atipica1 = cliente.GetAtipica(produto1)
            If IsNothing(atipica1) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao ler atípica #1!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' An atípica without EntityId counts as absent for this customer and product.
            If IsNothing(atipica1.EntityId) Then
                atipica1 = Nothing
            End If
            If Not IsNothing(produto2) Then
                atipica2 = cliente.GetAtipica(produto2)
                If IsNothing(atipica2) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao ler atípica #2!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(atipica2.EntityId) Then
                    atipica2 = Nothing
                End If
            End If
            If Not IsNothing(produto3) Then
                atipica3 = cliente.GetAtipica(produto3)
                If IsNothing(atipica3) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao ler atípica #3!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(atipica3.EntityId) Then
                    atipica3 = Nothing
                End If
            End If

            ' Every product present must have a complete price-table entry for the customer, even
            ' when the manual price is used. Otherwise the whole operation is refused.
            precosInfo1 = cliente.GetPrecoInfo(produto1)
            If IsNothing(precosInfo1) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter produto #1 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' Each present product needs all five price-table fields: price, double price, triple
            ' price, calculation mode and discount. Product 1's MdCalculo is the mode a line takes
            ' when no manual price applies.
            If IsNothing(precosInfo1.Preco) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter preço do produto #1 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(precosInfo1.Preco_Duplo) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter preço duplo do produto #1 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(precosInfo1.Preco_Triplo) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter preço triplo do produto #1 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(precosInfo1.MdCalculo) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter modo de cálculo do produto #1 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(precosInfo1.DESCONTO) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter desconto do produto #1 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If Not IsNothing(produto2) Then
                ' The entries for products 2 and 3 are looked up only when the product exists.
                ' They have the same five required fields.
                precosInfo2 = cliente.GetPrecoInfo(produto2)
                If IsNothing(precosInfo2) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter produto #2 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(precosInfo2.Preco) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter preço do produto #2 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(precosInfo2.Preco_Duplo) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter preço duplo do produto #2 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(precosInfo2.Preco_Triplo) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter preço triplo do produto #2 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(precosInfo2.MdCalculo) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter modo de cálculo do produto #2 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(precosInfo2.DESCONTO) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter desconto do produto #2 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If
            If Not IsNothing(produto3) Then
                precosInfo3 = cliente.GetPrecoInfo(produto3)
                If IsNothing(precosInfo3) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter produto #3 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(precosInfo3.Preco) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter preço do produto #3 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(precosInfo3.Preco_Duplo) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter preço duplo do produto #3 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(precosInfo3.Preco_Triplo) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter preço triplo do produto #3 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(precosInfo3.MdCalculo) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter modo de cálculo do produto #3 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                If IsNothing(precosInfo3.DESCONTO) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter desconto do produto #3 na tabela de preços!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            ' The code's work lines drive both the work steps added to a new line and the
            ' description built from them.
            codigosExternosClienteDictionary = codigoExternoCliente.GetLines()
            If IsNothing(codigosExternosClienteDictionary) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao ler trabalhos de código externo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' New lines start from fixed defaults: two edges per side, no edge millimetres, no
            ' profiles and nothing produced. When changing quantity, the line already on the
            ' document for this group and code is reused instead.
            If groupedExternalCodeId = 0 Then
                ' A new line object has no id until its first save. Init runs first, so any value
                ' it gives these fields is replaced by the defaults that follow.
                documentoLn = New Model.DocumentoLnTable(_modelContext, Nothing, Nothing)
                documentoLn.Init()
                documentoLn.Instalacao = "A"
                ' Both edge counts start at 2. For new lines they are replaced further down by the
                ' counts returned from the code's work lines.
                documentoLn.NArestasAlt = 2
                documentoLn.NArestasLarg = 2
                documentoLn.ArestaMM = 0
                documentoLn.ArestaMM_2 = 0
                documentoLn.ArestaMM_3 = 0
                documentoLn.CtrCustos = "" 'Do not insert a default CtrCustos in here because the user might simply not fill NRef#1
                documentoLn.NPerfilAlt = 0
                documentoLn.NPerfilLarg = 0
                documentoLn.Forma = "0"
                documentoLn.QuantProduzido = 0
                documentoLn.QuantProduzido_2 = 0
                documentoLn.QuantProduzido_3 = 0
                documentoLn.CPrdDesc = "0"
                documentoLn.QtCPrd = "0"
                documentoLn.BLOQUEIA_EXPORTACOES = False
                documentoLn.Optimizado = False
                documentoLn.Optimizado2 = False
                documentoLn.Optimizado3 = False
                ' Nothing is stored as an empty string, so the Trim calls below always have a
                ' value.
                documentoLn.RIsencao = If(IsNothing(cliente.RIsencao), "", cliente.RIsencao)
                documentoLn.RIsencaoCode = If(IsNothing(cliente.RIsencaoCode), "", cliente.RIsencaoCode)
                ' The line is VAT-exempt only when both a regime text and a code other than "M17"
                ' are present. Otherwise it takes the customer's rate. Example: regime "X" with
                ' code "M17" still gets the customer rate.
                If documentoLn.RIsencao.Trim <> "" And (documentoLn.RIsencaoCode.Trim <> "" And documentoLn.RIsencaoCode.Trim <> "M17") Then
                    documentoLn.Taxa_Iva = 0
                Else
                    documentoLn.Taxa_Iva = tipoIva.Taxa
                End If
            Else
                ' documentoLn is cleared first, so a line from the previous pass can never be
                ' reused when no match is found.
                documentoLn = Nothing
                For Each dlItem As Model.DocumentoLnTable In documentoLinesDictionary.Values
                    ' A line matches only when it carries both this group header id and this
                    ' code's id, and the search stops at the first match. Example: a group with
                    ' two codes gives two searches, one per pass.
                    If dlItem.GroupedExternalCodeHeaderId = groupedExternalCodeId And dlItem.CodigoExternoClienteCbId = codigoExternoCliente.Cod_Auto Then
                        documentoLn = dlItem
                        Exit For
                    End If
                Next
                ' No matching line means the group's lines on the document do not include this
                ' code. The whole change is rolled back.
                If IsNothing(documentoLn) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter linha de documento com código externo agrupado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If
            ' Every document-type key is copied from the header, so the line is tied to whatever
            ' type this document is.
            documentoLn.Codigo = documentoCb.Codigo_Auto
            documentoLn.CodDEV = documentoCb.CodDEV
            documentoLn.CodEMP = documentoCb.CodEMP
            documentoLn.CodENC = documentoCb.CodENC
            documentoLn.CodFT = documentoCb.CodFT
            documentoLn.CodFT_FC = documentoCb.CodFT_FC
            documentoLn.CodGRM = documentoCb.CodGRM
            documentoLn.CodGRM_FC = documentoCb.CodGRM_FC
            documentoLn.CodGT = documentoCb.CodGT
            documentoLn.CodGTO = documentoCb.CodGTO
            documentoLn.CodGTO_FC = documentoCb.CodGTO_FC
            documentoLn.CodGT_FC = documentoCb.CodGT_FC
            documentoLn.CodNTC = documentoCb.CodNTC
            documentoLn.CodNTD = documentoCb.CodNTD
            documentoLn.CodOP = documentoCb.CodOP
            documentoLn.CodOPM = documentoCb.CodOPM
            documentoLn.CodOPMT = documentoCb.CodOPMT
            documentoLn.CodOPNC = documentoCb.CodOPNC
            documentoLn.CodORC = documentoCb.CodOrc
            documentoLn.CodVND = documentoCb.CodVND
            documentoLn.CodVND_FC = documentoCb.CodVND_FC
            documentoLn.Cod_NC = documentoCb.Cod_NC
            documentoLn.CodFR = documentoCb.CodFR
            ' TpProd comes from the code's Tipo and decides below how many production quantities
            ' the line gets.
            documentoLn.TpProd = codigoExternoCliente.Tipo
            ' Sizes, products and boxes are copied from the code on every pass. A quantity change
            ' therefore also refreshes them from the current code record.
            documentoLn.Largura = codigoExternoCliente.Med_X
            documentoLn.Altura = codigoExternoCliente.Med_Y
            documentoLn.VLargura = codigoExternoCliente.VMed_X
            documentoLn.VAltura = codigoExternoCliente.VMed_Y
            documentoLn.Cod_Prod = codigoExternoCliente.Cod_Prod
            documentoLn.Cod_Prod_Dp = codigoExternoCliente.Cod_Prod_2
            documentoLn.Cod_Prod_Trp = codigoExternoCliente.Cod_Prod_3
            documentoLn.CaixaDp = codigoExternoCliente.CX1
            documentoLn.CaixaTrp = codigoExternoCliente.CX2
            ' The code's id stored here is what change mode later uses to find this line again.
            documentoLn.CodigoExternoClienteCbId = codigoExternoCliente.Cod_Auto
            documentoLn.CodigoExternoClienteCbCode = codigoExternoCliente.Cod_Externo
            ' Group fields are cleared first, so a line not added as part of a group never keeps
            ' group data.
            documentoLn.GroupedExternalCodeHeaderId = Nothing
            documentoLn.GroupedExternalCodeHeaderCode = Nothing
            documentoLn.GroupedExternalCodeHeaderQuantity = Nothing
            If isGrouped Then
                ' The header id and code are stored with the group quantity applied. A later call
                ' with the dictionary finds all of the group's lines through
                ' GroupedExternalCodeHeaderId.
                documentoLn.GroupedExternalCodeHeaderId = groupedExternalCodeHeader.EntityId
                documentoLn.GroupedExternalCodeHeaderCode = groupedExternalCodeHeader.Code
                documentoLn.GroupedExternalCodeHeaderQuantity = groupedExternalCodeQuantity
            End If
            ' The code's notes are copied on every pass, so a reused line takes the code's current
            ' notes.
            documentoLn.Notas = codigoExternoCliente.Notas
            ' Example: a code quantity of 2 in a group taken 3 times gives a line quantity of 6.
            documentoLn.Quantidade = codigoExternoCliente.Quant * groupedExternalCodeQuantity
            ' QuantProduzir always equals the final line quantity, including the group multiplier.
            documentoLn.QuantProduzir = documentoLn.Quantidade
            ' Only VD and VT lines get a second production quantity, and only VT gets a third. All
            ' other types keep 0.
            If {"VD", "VT"}.Contains(documentoLn.TpProd) Then
                documentoLn.QuantProduzir_2 = documentoLn.Quantidade
            Else
                documentoLn.QuantProduzir_2 = 0
            End If
            If documentoLn.TpProd = "VT" Then
                documentoLn.QuantProduzir_3 = documentoLn.Quantidade
            Else
                documentoLn.QuantProduzir_3 = 0
            End If
            ' The checks above rejected Nothing and True, so Agravamentos is always False here and
            ' this block always runs. It turns off cm rounding, billing by multiples and every
            ' minimum billing area on the in-memory configuracao and cliente before area, weight
            ' and price are calculated. The zeroed values stay in effect for the later codes in
            ' the loop, and this method never saves them.
            documentoLn.Agravamentos = If(IsNothing(codigoExternoCliente.Agravamentos), configuracao.Usar_Agravamentos, codigoExternoCliente.Agravamentos)
            If Not documentoLn.Agravamentos Then
                configuracao.ArredondaCm = False
                configuracao.Factura_Multiplos = False
                configuracao.MinTemperado = 0
                configuracao.AreaVImin = 0
                configuracao.AreaVLmin = 0
                configuracao.AreaVSmin = 0
                configuracao.AgrDimensionaisMin = 0
                configuracao.AreaVTmin = 0
                cliente.AreaVTempMin = 0
                cliente.AreaVImin = 0
                cliente.AreaVLmin = 0
                cliente.AreaVSmin = 0
                cliente.AreaVDmin = 0
                cliente.AreaVTmin = 0
            End If
            ' Area and weight are computed with the configuracao and cliente as changed just
            ' above, and with all three products. A failed result shows its own message and rolls
            ' back.
            Dim result1 = CalculaAreaPeso(configuracao, cliente, documentoCb, documentoLn, produto1, produto2, produto3)
            If Not result1.IsSuccess Then
                _modelContext.RollbackTransaction()
                MessageBox.Show(result1.ErrorMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' The billed area fields take the aggravated figures. The *Optz fields keep the plain
            ' area and weight used for optimization.
            documentoLn.Area = result1.AreaTotalAgrav
            ' Example: when aggravations raise a unit area, Area_Unit takes the raised figure and
            ' Area_Unit_Optz keeps the plain one.
            documentoLn.Area_Unit = result1.AreaUnitAgrav
            documentoLn.Area_Unit_Optz = result1.AreaUnit
            documentoLn.AreaOptz = result1.VidrosAreaTotal
            documentoLn.Area_Total_Optz = result1.AreaTotal
            'Init optimization in HeaderDataGridView_CellEnter
            documentoLn.LargOpti_1 = documentoLn.Largura
            documentoLn.AltOpti_1 = documentoLn.Altura
            ' The second and third optimization sizes are filled only when the product has more
            ' than one or two panes. Otherwise they are 0.
            documentoLn.LargOpti_2 = If(result1.VidrosNum > 1, documentoLn.Largura, 0)
            documentoLn.AltOpti_2 = If(result1.VidrosNum > 1, documentoLn.Altura, 0)
            documentoLn.LargOpti_3 = If(result1.VidrosNum > 2, documentoLn.Largura, 0)
            documentoLn.AltOpti_3 = If(result1.VidrosNum > 2, documentoLn.Altura, 0)
            ' Weights are copied unchanged into both the optimization fields and the billing
            ' fields. This differs from area, where the two sets of fields take different figures.
            documentoLn.Peso_Unit_Optz = result1.PesoUnit
            documentoLn.Peso_Unit = result1.PesoUnit
            documentoLn.Peso_Total_Optz = result1.PesoTotal
            documentoLn.Peso_TL = result1.PesoTotal
            ' Preco_Manual is never Nothing here. Any nonzero manual price marks the line as
            ' manually priced. A manual price of 0 gives False, and the price-table branch is
            ' used.
            If Not IsNothing(codigoExternoCliente.Preco_Manual) Then
                documentoLn.PrecoManual = CBool(codigoExternoCliente.Preco_Manual)
            ElseIf Not IsNothing(atipica1) Then
                documentoLn.PrecoManual = atipica1.Fixo
            Else
                documentoLn.PrecoManual = False
            End If
            ' With a manual price, the calculation mode and discounts come from the external code,
            ' whose discounts were checked to be 0. Otherwise the price table's mode and the
            ' customer's discounts apply. With per-product-type discounts, only the customer's
            ' DescVS is used, as discount 1.
            If documentoLn.PrecoManual Then
                ' With a manual price, the base price is the code's manual price, ChMdCalc is 0,
                ' and the mode comes from the code. Example: a manual price of 40 gives PrecoBase
                ' 40.
                documentoLn.PrecoBase = codigoExternoCliente.Preco_Manual
                documentoLn.ChMdCalc = 0
                documentoLn.MdCalc = codigoExternoCliente.MdCalc
                modoCalculo = codigoExternoCliente.GetModoCalculo()
                documentoLn.Desconto_1 = If(IsNothing(codigoExternoCliente.Desconto_1), 0, codigoExternoCliente.Desconto_1)
                documentoLn.Desconto_2 = If(IsNothing(codigoExternoCliente.Desconto_2), 0, codigoExternoCliente.Desconto_2)
                documentoLn.Desconto_3 = If(IsNothing(codigoExternoCliente.Desconto_3), 0, codigoExternoCliente.Desconto_3)
            Else
                ' Without a manual price, ChMdCalc is 1 and product 1's price-table entry gives
                ' the mode.
                documentoLn.ChMdCalc = 1
                documentoLn.MdCalc = precosInfo1.MdCalculo
                modoCalculo = precosInfo1.GetModoCalculo()
                If configuracao.DescontosTProd Then
                    documentoLn.Desconto_1 = If(IsNothing(cliente.DescVS), 0, cliente.DescVS)
                    documentoLn.Desconto_2 = 0
                    documentoLn.Desconto_3 = 0
                Else
                    documentoLn.Desconto_1 = If(IsNothing(cliente.Desconto_1), 0, cliente.Desconto_1)
                    documentoLn.Desconto_2 = If(IsNothing(cliente.Desconto_2), 0, cliente.Desconto_2)
                    documentoLn.Desconto_3 = If(IsNothing(cliente.Desconto_3), 0, cliente.Desconto_3)
                End If
            End If
            ' Whichever branch ran, the chosen mode must load, have an EntityId and have a
            ' non-blank unit. That unit becomes the line's UMedida.
            If IsNothing(modoCalculo) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao ler modo de cálculo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(modoCalculo.EntityId) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter modo de cálculo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If IsNothing(modoCalculo.Unid) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter unidade de modo de cálculo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If modoCalculo.Unid.Trim = "" Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter unidade válida de modo de cálculo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            documentoLn.UMedida = modoCalculo.Unid
            Dim agravamentosLn As List(Of Model.AgravamentosLinhaTable) = Nothing
            ' A result of -1 is treated as failure. agravamentosLn is saved further down, once the
            ' line has an id.
            documentoLn.Preco_M2 = CalculaPrecoM2Agravamento(configuracao, cliente, documentoLn, produto1, produto2, produto3, agravamentosLn)
            ' The price per square metre is stored on the line before the first save, so it is
            ' part of what that save writes.
            If documentoLn.Preco_M2 = -1 Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao calcular preço!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' The first save gives the line an EntityId. The drawing copy, the aggravation rows,
            ' the line number and the barcode below all need it.
            If documentoLn.Save(Nothing) = False Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao gravar linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' The work header is fetched from the document on every pass, so each code's lines and
            ' works attach to the same document.
            documentoWorkCb = documentoCb.GetDocumentoWorkCb()
            If IsNothing(documentoWorkCb) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter cabeçalho de trabalhos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' A new work header is saved first, so that CodWork can reference its EntityId.
            If IsNothing(documentoWorkCb.EntityId) Then
                ' A header that does not exist yet is saved first. A failed save rolls back every
                ' line already written.
                If documentoWorkCb.Save(Nothing) = False Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter cabeçalho de trabalhos (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If
            ' EntityId2 is set from CodDocumento before the header goes to the work helpers.
            documentoWorkCb.EntityId2 = documentoWorkCb.CodDocumento
            ' Automatic work steps, the code's own work steps, the description, the drawing and
            ' the line number are set only when adding. Lines reused for a quantity change keep
            ' theirs.
            If groupedExternalCodeId = 0 Then
                ' The helper returns the work header to use from here on, and a Nothing result
                ' counts as failure. Its EntityId later becomes the line's CodWork.
                documentoWorkCb = AdicionarTrabalhosAuto(documentoCb, documentoLn, documentoWorkCb)
                If IsNothing(documentoWorkCb) Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao adicionar trabalhos automáticos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If
            If groupedExternalCodeId = 0 Then
                ' The code's own work steps are added next. The returned edge counts replace the
                ' defaults of 2 and 2 set on the new line.
                Dim result2 = AdicionarTrabalhosCodigosExternosCliente(cliente, documentoCb, documentoLn, documentoWorkCb, codigoExternoCliente, codigosExternosClienteDictionary)
                If Not result2.IsSuccess Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show(result2.ErrorMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                documentoLn.NArestasAlt = result2.NArestasAlt
                documentoLn.NArestasLarg = result2.NArestasLarg
                ' Holding Shift while adding keeps edge millimetres at 0 instead of the code's
                ' default edge values.
                If result2.HasArestasOmissao AndAlso Not My.Computer.Keyboard.ShiftKeyDown Then
                    documentoLn.ArestaMM = result2.ArestaMM
                    documentoLn.ArestaMM_2 = result2.ArestaMM_2
                    documentoLn.ArestaMM_3 = result2.ArestaMM_3
                End If
            End If

            If groupedExternalCodeId = 0 Then
                ' The description concatenates product 1 with its pane-1 works, then the box,
                ' product 2 and its pane-2 works, then the same for pane 3. Example: "P1 + W1 +
                ' CX1 + P2 + W2".
                documentoLn.Descricao = produto1.Descricao
                ' Only work lines with NVidro 1 belong to the first pane. Their Cod_Work texts are
                ' appended in the order the dictionary returns them.
                For Each codigoExternoClienteLn As Model.CodigosExternosClienteLnTable In codigosExternosClienteDictionary.Values
                    If codigoExternoClienteLn.NVidro = 1 Then
                        documentoLn.Descricao += " + " & codigoExternoClienteLn.Cod_Work
                    End If
                Next
                ' The second pane's part is added only when CaixaDp holds a value. It appends the
                ' box text, product 2's description and the works with NVidro 2.
                If Not IsNothing(documentoLn.CaixaDp) Then
                    documentoLn.Descricao += " + " & documentoLn.CaixaDp
                    documentoLn.Descricao += " + " & produto2.Descricao
                    For Each codigoExternoClienteLn As Model.CodigosExternosClienteLnTable In codigosExternosClienteDictionary.Values
                        If codigoExternoClienteLn.NVidro = 2 Then
                            documentoLn.Descricao += " + " & codigoExternoClienteLn.Cod_Work
                        End If
                    Next
                End If
                ' The third pane's part works the same way, using CaixaTrp, product 3 and the
                ' works with NVidro 3.
                If Not IsNothing(documentoLn.CaixaTrp) Then
                    documentoLn.Descricao += " + " & documentoLn.CaixaTrp
                    documentoLn.Descricao += " + " & produto3.Descricao
                    For Each codigoExternoClienteLn As Model.CodigosExternosClienteLnTable In codigosExternosClienteDictionary.Values
                        If codigoExternoClienteLn.NVidro = 3 Then
                            documentoLn.Descricao += " + " & codigoExternoClienteLn.Cod_Work
                        End If
                    Next
                End If
            End If

            If groupedExternalCodeId = 0 Then
                ' Drawings are copied only for new lines. A Nothing link skips the whole step.
                codExtCliDxfDraw = codigoExternoCliente.GetCodExtCliDxfDraw()

                ' A drawing link without EntityId means the code has no drawing. When one exists,
                ' it is copied onto the new line and must have a non-blank name.
                If Not IsNothing(codExtCliDxfDraw) Then
                    If IsNothing(codExtCliDxfDraw.EntityId) Then
                        dxfDraw = Nothing
                    Else
                        ' The copy is attached to the line's EntityId, which exists only since the
                        ' first save.
                        dxfDraw = codExtCliDxfDraw.CopyToDxfDraw(documentoLn.EntityId)
                        If IsNothing(dxfDraw) Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao obter Dxf!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If
                        If IsNothing(dxfDraw.Name) Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro ao obter nome do Dxf!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If
                        If dxfDraw.Name.Trim = "" Then
                            _modelContext.RollbackTransaction()
                            MessageBox.Show("Erro: O nome do Dxf não pode ser vazio!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False
                        End If
                    End If
                End If
            End If

            ' Aggravation rows exist only when the price calculation produced them. Each one is
            ' written now, and any failed save rolls back the whole call.
            If Not IsNothing(agravamentosLn) Then
                For Each agravamentoLn In agravamentosLn
                    ' Aggravation rows are tied to the line only now, after the line's first save
                    ' has given it an id.
                    agravamentoLn.Codigo = documentoLn.EntityId
                    If agravamentoLn.Save(Nothing) = False Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("Erro ao gravar agravamento de linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                Next
            End If

            If groupedExternalCodeId = 0 Then
                ' The line number is asked for only after the first save, and a result of -1
                ' counts as failure.
                documentoLn.Linha = documentoLn.GetLinhaNumero()
                If documentoLn.Linha = -1 Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao obter linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
                ' The barcode wraps the line id, for example id 1234 gives "*L-1234*".
                documentoLn.CBarras = "*L-" & documentoLn.EntityId & "*"
            End If
            ' CodWork points at the work header as it stands after the helpers have run.
            documentoLn.CodWork = CInt(documentoWorkCb.EntityId)
            ' The unit price is computed from the fields set above, including Preco_M2 and the
            ' discounts. The total and the VAT follow from it.
            documentoLn.Preco_Unit = CalculaPrecoUnit(configuracao, cliente, documentoCb, documentoLn)
            ' Example with 2 pieces at 16.67 and a VAT rate of 23: the total is 33.34 and the VAT
            ' is 33.34 * 23 / 100 = 7.6682, rounded to 7.67.
            documentoLn.Preco_Total = Math.Round(CDec(documentoLn.Preco_Unit * documentoLn.Quantidade), 2, MidpointRounding.AwayFromZero)
            documentoLn.Valor_Iva = CDec(Math.Round(CDec(documentoLn.Preco_Total * documentoLn.Taxa_Iva / 100), 2, MidpointRounding.AwayFromZero))

            ' Grouped lines are saved here once, with any group-adjusted prices. Single-code lines
            ' skip this save and are written only by the save that follows.
            If isGrouped Then
                If groupedExternalCodeHeader.HasAmount Then
                    ' A fixed group Amount is spread over the group's lines. The difference is
                    ' compared with totalGroupedPriceBefore, the sum of manual price times body
                    ' quantity over all the group's bodies. When it is zero, each line keeps its
                    ' calculated price.
                    Dim totalGroupedPriceDifference = groupedExternalCodeHeader.Amount - totalGroupedPriceBefore
                    If totalGroupedPriceDifference <> 0 Then
                        ' When the Amount is below the sum, each line's total is scaled by Amount
                        ' / totalGroupedPriceBefore. Example with group quantity 1 and three lines
                        ' of 40.00 (sum 120): 100 * 40 / 120 = 33.333, rounded to 33.33 for each
                        ' line. The running total then reaches 99.99.
                        If totalGroupedPriceDifference < 0 Then
                            ' This rounding omits MidpointRounding, so exact halves here round to
                            ' even, unlike the other prices in this method.
                            documentoLn.Preco_Total = Math.Round(CDec(groupedExternalCodeHeader.Amount * documentoLn.Preco_Total / totalGroupedPriceBefore), 2)
                            ' The price is derived back from the scaled total, so Preco_Unit times
                            ' Quantidade may differ from Preco_Total by rounding. Example: 33.33 /
                            ' 2 gives PrecoBase 16.665 and Preco_Unit 16.67.
                            documentoLn.PrecoBase = Math.Round(CDec(documentoLn.Preco_Total / documentoLn.Quantidade), 3, MidpointRounding.AwayFromZero)
                            ' Preco_Unit uses the same division as PrecoBase but rounds to 2
                            ' places instead of 3.
                            documentoLn.Preco_Unit = Math.Round(CDec(documentoLn.Preco_Total / documentoLn.Quantidade), 2, MidpointRounding.AwayFromZero)
                            ' Preco_M2 is overwritten with the new base price, so the value from
                            ' CalculaPrecoM2Agravamento no longer holds for this line.
                            documentoLn.Preco_M2 = documentoLn.PrecoBase
                            ' VAT is computed again from the scaled total. Example: 33.33 at a
                            ' rate of 23 gives 7.6659, rounded to 7.67.
                            documentoLn.Valor_Iva = Math.Round(CDec(documentoLn.Preco_Total * documentoLn.Taxa_Iva / 100), 2, MidpointRounding.AwayFromZero)
                            ' totalGroupedPrice collects the scaled totals across the loop. The
                            ' last line uses it to absorb the rounding remainder.
                            totalGroupedPrice += documentoLn.Preco_Total

                            ' This only runs on the last code (countdown at zero). The last line
                            ' takes whatever makes the group total equal Amount times the group
                            ' quantity. In the example, 33.33 - (99.99 - 100) = 33.34, so the
                            ' three lines sum to exactly 100.00. Its base, unit and m2 price and
                            ' its VAT are then derived again from the new total.
                            If groupedExternalCodeCount = 0 AndAlso totalGroupedPrice <> (groupedExternalCodeHeader.Amount * groupedExternalCodeQuantity) Then
                                documentoLn.Preco_Total = documentoLn.Preco_Total - (totalGroupedPrice - (groupedExternalCodeHeader.Amount * groupedExternalCodeQuantity))
                                documentoLn.PrecoBase = Math.Round(CDec(documentoLn.Preco_Total / documentoLn.Quantidade), 3, MidpointRounding.AwayFromZero)
                                documentoLn.Preco_Unit = Math.Round(CDec(documentoLn.Preco_Total / documentoLn.Quantidade), 2, MidpointRounding.AwayFromZero)
                                documentoLn.Preco_M2 = documentoLn.PrecoBase
                                documentoLn.Valor_Iva = Math.Round(CDec(documentoLn.Preco_Total * documentoLn.Taxa_Iva / 100), 2, MidpointRounding.AwayFromZero)
                            End If
                        ElseIf totalGroupedPriceDifference > 0 AndAlso groupedExternalCodeCount = 0 Then
                            ' The last argument tells the helper whether existing group lines are
                            ' being changed rather than created. A Nothing result is treated as
                            ' failure.
                            serviceExtraTopDocumentoLn = AdicionarCodigosExternosAgrupadosClienteServicoExtra(documentoLn, groupedExternalCodeHeader, totalGroupedPriceDifference, (groupedExternalCodeId > 0))
                            ' The service line takes the positive difference. It can be made only
                            ' on the last code, so one call creates at most one such line.
                            If IsNothing(serviceExtraTopDocumentoLn) Then
                                _modelContext.RollbackTransaction()
                                MessageBox.Show("Erro ao adicionar trabalho de Assemblagem", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Return False
                            End If
                        End If
                    End If
                End If

                ' A failed save here rolls back every earlier line of the group as well.
                If documentoLn.Save(Nothing) = False Then
                    _modelContext.RollbackTransaction()
                    MessageBox.Show("Erro ao gravar linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If
            End If

            If groupedExternalCodeId = 0 Then
                ' Only new lines get a LineOrder here. Lines reused for a quantity change keep
                ' their current position.
                documentoLn.LineOrder = documentoLn.Codigo_Auto
            End If
            ' This save writes everything set since the first save, such as the work link, line
            ' number, barcode, LineOrder and final prices.
            If documentoLn.Save(Nothing) = False Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao atualizar linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' The exemption and cost-centre updates run on the saved line. If either fails, the
            ' whole call is rolled back.
            If Not documentoLn.UpdateRIsencao() Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao atualizar regime de isenção de IVA da linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            If Not documentoLn.UpdateCtrCustos() Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao atualizar centro de custos da linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Keeps the line of the first code. The reordering below takes the group's top Linha
            ' and LineOrder from it.
            If groupedExternalCodeCount + 1 = codigosExternosCliente.Count Then
                topDocumentoLn = documentoLn
            End If
        Next

        ' The extra service line is created after the group's code lines. Here it is moved up, but
        ' only when the duplicate-group check was requested. Both lines must belong to the same
        ' group header, or the transaction is rolled back.
        If Not IsNothing(serviceExtraTopDocumentoLn) And hasGroupedExternalCodeValidation Then
            ' The first code line's position and group id are read into locals before any line
            ' changes, because the loop below rewrites Linha and LineOrder on the group's lines.
            ' Reading Value from an empty nullable throws, so both lines need these fields set.
            Dim externalCodeLineOrder = topDocumentoLn.LineOrder.Value
            Dim externalCodeLinha = topDocumentoLn.Linha.Value
            Dim externalCodeId As Long = topDocumentoLn.GroupedExternalCodeHeaderId.Value

            Dim serviceExtraLineOrder = serviceExtraTopDocumentoLn.LineOrder.Value
            Dim serviceExtraLinha = serviceExtraTopDocumentoLn.Linha.Value
            Dim serviceExtraId As Long = serviceExtraTopDocumentoLn.GroupedExternalCodeHeaderId.Value

            ' The first code line and the service line must carry the same group header id before
            ' any line is moved.
            If externalCodeId <> serviceExtraId Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao verificar código externo agrupado (reordenação)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' The lines are read again in document order, so the service line created during the
            ' loop is part of the walk.
            Dim orderedLinesDictionary = documentoCb.GetLinesAsOrderedDictionary()
            If IsNothing(orderedLinesDictionary) Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao obter linhas do documento (reordenação)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' The lines are walked in document order, and only lines of this group are touched.
            ' The group line that is last in the whole document takes the Linha and LineOrder of
            ' the first code line. Every other group line moves down by one. Example: code lines
            ' at 5, 6, 7 and the extra line at 8 become 6, 7, 8 and 5.
            For i = 0 To orderedLinesDictionary.Values.Count - 1
                If orderedLinesDictionary(i).GroupedExternalCodeHeaderId = externalCodeId Then
                    If i = orderedLinesDictionary.Values.Count - 1 Then
                        orderedLinesDictionary(i).Linha = externalCodeLinha
                        orderedLinesDictionary(i).LineOrder = externalCodeLineOrder
                    Else
                        ' Each other group line moves down one place in both Linha and LineOrder.
                        orderedLinesDictionary(i).Linha += 1
                        orderedLinesDictionary(i).LineOrder += 1
                    End If
                    ' Only Linha and LineOrder are written, so the prices set earlier in the loop
                    ' are left as saved.
                    If orderedLinesDictionary(i).Save(New String() {"Linha", "LineOrder"}) = False Then
                        _modelContext.RollbackTransaction()
                        MessageBox.Show("Erro ao trocar linhas do documento (first)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                End If
            Next
        End If

        ' Nothing is visible to other readers until this commit. A failed commit is also rolled
        ' back.
        If Not _modelContext.CommitTransaction() Then
            ' The rollback after a failed commit ends the transaction before the method returns.
            _modelContext.RollbackTransaction()
            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' True is returned only after the commit succeeds.
        Return True
    End Function

End Class
