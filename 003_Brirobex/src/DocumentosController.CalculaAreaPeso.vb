' Works out two things for a glass document line: the price per m² after a minimum-area surcharge,
' and the measured and billable areas plus weight. CalculaPrecoM2Agravamento gets the surcharge
' percentage from GetAgravamentoAreaMinimaValor, where a client setting overrides the default
' configuration. It also gets the area limit from a companion routine, then raises the base price
' for single glass ("VS") lines at or below that limit. CalculaAreaPeso validates the line and
' products, applies centimetre rounding, billing multiples and a minimum billing area, then
' derives area and weight per pane count. Failures come back as -1 from the Double functions, or
' as an ErrorMessage on the returned DocumentoLnVidroInfo.
Imports Brirobex.ModuloAT
Imports Brirobex.Utils
Imports BrirobexDXF

Partial Public Class DocumentosController

#Region "Peso/Area"

    ''' <summary>
    ''' Returns the adjusted unit price: 0 when the line has no manual price, and -1 when a required
    ''' value is missing or a lookup fails. Otherwise it returns PrecoBase, raised only by the
    ''' minimum-area surcharge. Callers must therefore tell -1 and 0 apart from a real price.
    ''' </summary>
    Private Function CalculaPrecoM2Agravamento(configuracao As Model.ConfiguracoesTable, cliente As Model.ClientesTable, documentoLn As Model.DocumentoLnTable, produto1 As Model.ProdutosTable, Optional produto2 As Model.ProdutosTable = Nothing, Optional produto3 As Model.ProdutosTable = Nothing, Optional ByRef agravamentosLinha As List(Of Model.AgravamentosLinhaTable) = Nothing) As Double
        ' Each of the six guards returns the -1 sentinel, so no field used below can be Nothing
        ' when the calculation starts.
        If IsNothing(configuracao.AreaMinPrecoBase) Then
            Return -1
        End If
        If IsNothing(documentoLn.PrecoManual) Then
            Return -1
        End If
        If IsNothing(documentoLn.PrecoBase) Then
            Return -1
        End If
        If IsNothing(documentoLn.TpProd) Then
            Return -1
        End If
        If IsNothing(documentoLn.Agravamentos) Then
            Return -1
        End If
        If IsNothing(documentoLn.Area_Unit) Then
            Return -1
        End If
        ' Only lines flagged PrecoManual are priced here, and every other line gets 0.
        If documentoLn.PrecoManual Then
            Dim _precoNovo As Double = documentoLn.PrecoBase
            ' The surcharge percentage and the area limit are both fetched before the type check,
            ' so a failed lookup yields -1 even for types that would not use them.
            Dim agravAreaMin As Double = GetAgravamentoAreaMinimaValor(configuracao, cliente, documentoLn, produto1)
            If agravAreaMin = -1 Then
                Return -1
            End If
            Dim areaMinimaFact As Double = GetAgravamentoAreaMinimaLimite(configuracao, cliente, documentoLn, produto1)
            If areaMinimaFact = -1 Then
                Return -1
            End If
            ' Only "VS" can receive a surcharge, while "VD", "VT", "PC" and any other type fall
            ' through and return PrecoBase unchanged.
            Select Case documentoLn.TpProd
                Case "VS"
                    If configuracao.AreaMinPrecoBase Then
                        If documentoLn.Agravamentos Then
                            ' The numeric values act as Booleans here, so a percentage or limit of
                            ' 0 switches the surcharge off.
                            If agravAreaMin Then
                                If areaMinimaFact Then
                                    Dim areaMinimaFactAgrav = GetAgravAreaMinimaFacturacao(configuracao, cliente, documentoLn, produto1)
                                    ' The comparison includes equality, so a piece exactly at the
                                    ' limit is still surcharged.
                                    If Convert.ToDouble(documentoLn.Area_Unit) <= areaMinimaFact Then
                                        ' Example: PrecoBase 20 with agravAreaMin 25 gives 20 *
                                        ' 1.25 = 25.
                                        _precoNovo = documentoLn.PrecoBase * (1 + (agravAreaMin / 100))

                                        ' The ByRef list is replaced, not appended to, and only
                                        ' when the surcharge applies. In every other case the
                                        ' caller's list is left as it was.
                                        agravamentosLinha = New List(Of Model.AgravamentosLinhaTable)()
                                        Dim agravamentoLinha As New Model.AgravamentosLinhaTable(_modelContext)
                                        With agravamentoLinha
                                            .Init()
                                            .Descricao = "Área minima"
                                            ' Valor holds the surcharge amount and Metodo the
                                            ' percentage text, e.g. 20 * 25 / 100 = 5 and "25%".
                                            .Valor = documentoLn.PrecoBase * agravAreaMin / 100
                                            .Metodo = agravAreaMin.ToString() & "%"
                                        End With
                                        agravamentosLinha.Add(agravamentoLinha)
                                    End If
                                End If
                            End If
                        End If
                    End If
                Case "VD"

                Case "VT"

                Case "PC"

            End Select

            Return _precoNovo
        Else
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Validates the inputs in order and stops at the first missing or invalid value, returning
    ''' vidroInfo with only ErrorMessage filled. IsSuccess is set only at the very end. On success
    ''' it fills real, rounded and billable (Agrav) areas, pane-multiplied areas and weights.
    ''' </summary>
    Private Function CalculaAreaPeso(configuracao As Model.ConfiguracoesTable, cliente As Model.ClientesTable, documentoCb As Model.DocumentoCbTable, documentoLn As Model.DocumentoLnTable, produto1 As Model.ProdutosTable, Optional produto2 As Model.ProdutosTable = Nothing, Optional produto3 As Model.ProdutosTable = Nothing) As DocumentoLnVidroInfo
        Dim vidroInfo As New DocumentoLnVidroInfo
        Dim precisoDecimal As Integer = 3
        ' A zero weight constant is rejected up front because every weight below is multiplied by
        ' it.
        If My.Settings.Var_Peso = 0 Then
            vidroInfo.ErrorMessage = "Erro ao obter constante de peso para cálculo do peso/área!"
            Return vidroInfo
        End If
        If IsNothing(configuracao.ArredondaCm) Then
            vidroInfo.ErrorMessage = "Erro ao obter informação da configuração para arredondamento ao cm para cálculo do peso/área!"
            Return vidroInfo
        End If
        If IsNothing(configuracao.Factura_Multiplos) Then
            vidroInfo.ErrorMessage = "Erro ao obter informação da configuração para facturação por múltiplos para cálculo do peso/área!"
            Return vidroInfo
        End If
        If IsNothing(documentoCb.Tipo_Doc) Then
            vidroInfo.ErrorMessage = "Erro ao obter informação da tipo de documento para cálculo do peso/área!"
            Return vidroInfo
        End If
        If documentoCb.Tipo_Doc = 0 Then
            vidroInfo.ErrorMessage = "Erro ao obter tipo de documento válido para cálculo do peso/área!"
            Return vidroInfo
        End If
        If IsNothing(documentoLn.TpProd) Then
            vidroInfo.ErrorMessage = "Erro ao obter tipo de produto!"
            Return vidroInfo
        End If
        ' The "PC" type needs no dimensions, so the width and height checks skip it.
        If documentoLn.TpProd.Trim() <> "PC" And IsNothing(documentoLn.Largura) Then
            vidroInfo.ErrorMessage = "Erro ao obter largura para cálculo do peso/área!"
            Return vidroInfo
        End If
        ' For "PC" the line itself is changed: its width and height become 0 and their V-fields
        ' are cleared. Its areas and weights therefore come out as 0.
        If documentoLn.TpProd.Trim() = "PC" Then
            documentoLn.Largura = 0
            documentoLn.VLargura = Nothing
        End If
        If documentoLn.Largura = 0 And documentoLn.TpProd.Trim() <> "PC" Then
            vidroInfo.ErrorMessage = "Erro ao obter largura válida para cálculo do peso/área!"
            Return vidroInfo
        End If
        If documentoLn.TpProd.Trim() <> "PC" And IsNothing(documentoLn.Altura) Then
            vidroInfo.ErrorMessage = "Erro ao obter altura para cálculo do peso/área!"
            Return vidroInfo
        End If
        If documentoLn.TpProd.Trim() = "PC" Then
            documentoLn.Altura = 0
            documentoLn.VAltura = Nothing
        End If
        If documentoLn.Altura = 0 And documentoLn.TpProd.Trim() <> "PC" Then
            vidroInfo.ErrorMessage = "Erro ao obter altura válida para cálculo do peso/área!"
            Return vidroInfo
        End If
        If IsNothing(documentoLn.Quantidade) Then
            vidroInfo.ErrorMessage = "Erro ao obter quantidade para cálculo do peso/área!"
            Return vidroInfo
        End If
        ' Quantity must be non-zero because every total is unit value times quantity.
        If documentoLn.Quantidade = 0 Then
            vidroInfo.ErrorMessage = "Erro ao obter quantidade válida para cálculo do peso/área!"
            Return vidroInfo
        End If
        If IsNothing(documentoLn.TpProd) Then
            vidroInfo.ErrorMessage = "Erro ao obter tipo de produto para cálculo do peso/área!"
            Return vidroInfo
        End If
        If IsNothing(produto1.Espessura) Then
            vidroInfo.ErrorMessage = "Erro ao obter informação da espessura #1 do produto #1 para cálculo do peso/área!"
            Return vidroInfo
        End If
        If IsNothing(produto1.Espessura2) Then
            vidroInfo.ErrorMessage = "Erro ao obter informação da espessura #2 do produto #1 para cálculo do peso/área!"
            Return vidroInfo
        End If
        If IsNothing(produto1.Espessura3) Then
            vidroInfo.ErrorMessage = "Erro ao obter informação da espessura #3 do produto #1 para cálculo do peso/área!"
            Return vidroInfo
        End If
        If IsNothing(produto1.Tipo_Prod_2) Then
            vidroInfo.ErrorMessage = "Erro ao obter informação do tipo de produto do produto #1 para cálculo do peso/área!"
            Return vidroInfo
        End If
        ' The second and third products are validated only when passed, since both are optional.
        If Not IsNothing(produto2) Then
            If IsNothing(produto2.Espessura) Then
                vidroInfo.ErrorMessage = "Erro ao obter informação da espessura #1 do produto #2 para cálculo do peso/área!"
                Return vidroInfo
            End If
            If IsNothing(produto2.Espessura2) Then
                vidroInfo.ErrorMessage = "Erro ao obter informação da espessura #2 do produto #2 para cálculo do peso/área!"
                Return vidroInfo
            End If
            If IsNothing(produto2.Espessura3) Then
                vidroInfo.ErrorMessage = "Erro ao obter informação da espessura #3 do produto #2 para cálculo do peso/área!"
                Return vidroInfo
            End If
            If IsNothing(produto2.Tipo_Prod_2) Then
                vidroInfo.ErrorMessage = "Erro ao obter informação do tipo de produto do produto #2 para cálculo do peso/área!"
                Return vidroInfo
            End If
        End If
        If Not IsNothing(produto3) Then
            If IsNothing(produto3.Espessura) Then
                vidroInfo.ErrorMessage = "Erro ao obter informação da espessura #1 do produto #3 para cálculo do peso/área!"
                Return vidroInfo
            End If
            If IsNothing(produto3.Espessura2) Then
                vidroInfo.ErrorMessage = "Erro ao obter informação da espessura #2 do produto #3 para cálculo do peso/área!"
                Return vidroInfo
            End If
            If IsNothing(produto3.Espessura3) Then
                vidroInfo.ErrorMessage = "Erro ao obter informação da espessura #3 do produto #3 para cálculo do peso/área!"
                Return vidroInfo
            End If
            If IsNothing(produto3.Tipo_Prod_2) Then
                vidroInfo.ErrorMessage = "Erro ao obter informação do tipo de produto do produto #3 para cálculo do peso/área!"
                Return vidroInfo
            End If
        End If
        vidroInfo.Largura = documentoLn.Largura
        vidroInfo.Altura = documentoLn.Altura
        vidroInfo.Quant = Convert.ToDouble(documentoLn.Quantidade)
        ' The minimum billing area comes from GetAgravAreaMinimaFacturacao, and its -1 sentinel is
        ' turned into an error message.
        vidroInfo.AgravAreaMinFact = GetAgravAreaMinimaFacturacao(configuracao, cliente, documentoLn, produto1)
        If vidroInfo.AgravAreaMinFact = -1 Then
            vidroInfo.ErrorMessage = "Erro ao obter área mínima de faturação para cálculo do peso/área!"
            Return vidroInfo
        End If
        ' The billable dimensions start as the raw millimetre values and are then enlarged by the
        ' rounding steps below. The raw values stay untouched for the real area.
        vidroInfo.LarguraAgrav = documentoLn.Largura
        vidroInfo.AlturaAgrav = documentoLn.Altura
        vidroInfo.PesoKonst = My.Settings.Var_Peso

        ' Rounds the billable width and height up to the next multiple of 10 mm. For example, 1234
        ' becomes 1240 and 1240 stays 1240. It also drops the billable total area to 2 decimals.
        If configuracao.ArredondaCm Then
            precisoDecimal = 2
            vidroInfo.HasAgravArredCm = True
            vidroInfo.LarguraAgrav = Math.Ceiling(vidroInfo.LarguraAgrav / 10) * 10
            vidroInfo.AlturaAgrav = Math.Ceiling(vidroInfo.AlturaAgrav / 10) * 10
        End If

        ' Billing multiples run after centimetre rounding, so they act on the already rounded
        ' values. A multiple of 0 or less skips this step.
        If configuracao.Factura_Multiplos Then
            vidroInfo.HasAgravMult = True
            vidroInfo.AgravMult = GetMultiplosFaturacao(configuracao, cliente, documentoLn, produto1)
            If vidroInfo.AgravMult = -1 Then
                vidroInfo.ErrorMessage = "Erro ao obter múltiplos de faturação para cálculo do peso/área!"
                Return vidroInfo
            End If
            If vidroInfo.AgravMult > 0 Then
                ' RoundUp is called only when the value is not already a multiple. Example: 1240
                ' Mod 50 = 40, so 1240 is passed to RoundUp with 50.
                If CLng(vidroInfo.LarguraAgrav) Mod vidroInfo.AgravMult > 0 Then
                    vidroInfo.LarguraAgrav = RoundUp(CLng(vidroInfo.LarguraAgrav), CLng(vidroInfo.AgravMult))
                End If
                If CLng(vidroInfo.AlturaAgrav) Mod vidroInfo.AgravMult > 0 Then
                    vidroInfo.AlturaAgrav = RoundUp(CLng(vidroInfo.AlturaAgrav), CLng(vidroInfo.AgravMult))
                End If
            End If
        End If

        ' Converts millimetres to metres, so every area below is in m².
        vidroInfo.Largura = vidroInfo.Largura / 1000
        vidroInfo.Altura = vidroInfo.Altura / 1000
        vidroInfo.LarguraAgrav = vidroInfo.LarguraAgrav / 1000
        vidroInfo.AlturaAgrav = vidroInfo.AlturaAgrav / 1000

        ' The unrounded real area is kept apart because the weight is computed from it, not from
        ' the rounded AreaUnit.
        vidroInfo.AreaRealUnit = vidroInfo.Largura * vidroInfo.Altura
        vidroInfo.AreaRealTotal = vidroInfo.AreaRealUnit * vidroInfo.Quant

        ' Example: 1234 x 567 mm gives 0.699678 m², which is stored as 0.700. The billable size
        ' 1240 x 570 gives 0.7068, which becomes 0.707.
        vidroInfo.AreaUnit = Math.Round(vidroInfo.Largura * vidroInfo.Altura, 3, MidpointRounding.AwayFromZero)
        vidroInfo.AreaTotal = Math.Round(vidroInfo.Largura * vidroInfo.Altura * vidroInfo.Quant, 3, MidpointRounding.AwayFromZero)
        vidroInfo.AreaUnitAgrav = Math.Round(vidroInfo.LarguraAgrav * vidroInfo.AlturaAgrav, 3, MidpointRounding.AwayFromZero)
        ' Only the billable total uses precisoDecimal (3, or 2 with centimetre rounding). The
        ' other areas always keep 3 decimals.
        vidroInfo.AreaTotalAgrav = Math.Round(vidroInfo.LarguraAgrav * vidroInfo.AlturaAgrav * vidroInfo.Quant, precisoDecimal, MidpointRounding.AwayFromZero)

        'verificar agravamento de area minima de facturacao
        If vidroInfo.AreaUnit < vidroInfo.AgravAreaMinFact And Model.DocumentoCbTable.TipoDocumentosCliente.Contains(CInt(documentoCb.Tipo_Doc)) Then
            ' Applies only to client document types and when the rounded unit area is below the
            ' minimum. A minimum of 0 never triggers. Example: 400 x 500 mm is 0.2 m², and with a
            ' minimum of 0.3 and quantity 4 the billable values become 0.3 and 1.2. LarguraAgrav
            ' and AlturaAgrav are left as they were.
            vidroInfo.HasAgravAreaMinFact = True
            vidroInfo.AreaUnitAgrav = Math.Round(vidroInfo.AgravAreaMinFact, 3, MidpointRounding.AwayFromZero)
            vidroInfo.AreaTotalAgrav = Math.Round(vidroInfo.AreaUnitAgrav * vidroInfo.Quant, precisoDecimal, MidpointRounding.AwayFromZero)
        End If
        
        '' --------------------
        ''calculo peso
        vidroInfo.Espessuras(0) = If(IsNothing(produto1.Espessura), 0, produto1.Espessura)
        ' A product's thickness is Espessura, plus Espessura2 when Tipo_Prod_2 is set. Espessura3
        ' is validated but never added.
        If produto1.Tipo_Prod_2 Then
            vidroInfo.Espessuras(0) += If(IsNothing(produto1.Espessura2), 0, produto1.Espessura2)
        End If

        ' "VD" lines read produto2, and "VT" lines also read produto3, without a Nothing check.
        ' Callers must pass these products for those types.
        If documentoLn.TpProd = "VD" Or documentoLn.TpProd = "VT" Then
            vidroInfo.Espessuras(1) = If(IsNothing(produto2.Espessura), 0, produto2.Espessura)
            If produto2.Tipo_Prod_2 Then
                vidroInfo.Espessuras(1) += If(IsNothing(produto2.Espessura2), 0, produto2.Espessura2)
            End If
        End If
        If documentoLn.TpProd = "VT" Then
            vidroInfo.Espessuras(2) = If(IsNothing(produto3.Espessura), 0, produto3.Espessura)
            If produto3.Tipo_Prod_2 Then
                vidroInfo.Espessuras(2) += If(IsNothing(produto3.Espessura2), 0, produto3.Espessura2)
            End If
        End If

        ' The pane count (1, 2 or 3) multiplies the areas. Any other type, including "PC", sets
        ' none of the pane areas or weights.
        Select Case documentoLn.TpProd
            Case "VS"
                vidroInfo.VidrosNum = 1
                vidroInfo.VidrosAreaUnit = vidroInfo.AreaUnit
                vidroInfo.VidrosAreaTotal = vidroInfo.AreaTotal
                vidroInfo.VidrosAreaUnitAgrav = vidroInfo.AreaUnitAgrav
                vidroInfo.VidrosAreaTotalAgrav = vidroInfo.AreaTotalAgrav

                ' Weight is the constant times the thickness times the real unit area. The total
                ' is taken from the already rounded unit weight.
                vidroInfo.PesoUnit = Math.Round(vidroInfo.PesoKonst * vidroInfo.Espessuras(0) * vidroInfo.AreaRealUnit, 3, MidpointRounding.AwayFromZero)
                vidroInfo.PesoTotal = Math.Round(vidroInfo.PesoUnit * vidroInfo.Quant, 3, MidpointRounding.AwayFromZero)
            Case "VD"
                vidroInfo.VidrosNum = 2
                vidroInfo.VidrosAreaUnit = vidroInfo.AreaUnit * 2
                vidroInfo.VidrosAreaTotal = vidroInfo.AreaTotal * 2
                vidroInfo.VidrosAreaUnitAgrav = vidroInfo.AreaUnitAgrav * 2
                vidroInfo.VidrosAreaTotalAgrav = vidroInfo.AreaTotalAgrav * 2

                ' Each pane adds its own thickness term. Example: constant 2.5, two 4 mm panes and
                ' 0.699678 m² give 13.99356, which rounds to 13.994. A quantity of 2 then gives
                ' 27.988.
                vidroInfo.PesoUnit = Math.Round(vidroInfo.PesoKonst * vidroInfo.Espessuras(0) * vidroInfo.AreaRealUnit + vidroInfo.PesoKonst * vidroInfo.Espessuras(1) * vidroInfo.AreaRealUnit, 3, MidpointRounding.AwayFromZero)
                vidroInfo.PesoTotal = Math.Round(vidroInfo.PesoUnit * vidroInfo.Quant, 3, MidpointRounding.AwayFromZero)
            Case "VT"
                vidroInfo.VidrosNum = 3
                vidroInfo.VidrosAreaUnit = vidroInfo.AreaUnit * 3
                vidroInfo.VidrosAreaTotal = vidroInfo.AreaTotal * 3
                vidroInfo.VidrosAreaUnitAgrav = vidroInfo.AreaUnitAgrav * 3
                vidroInfo.VidrosAreaTotalAgrav = vidroInfo.AreaTotalAgrav * 3

                vidroInfo.PesoUnit = Math.Round(vidroInfo.PesoKonst * vidroInfo.Espessuras(0) * vidroInfo.AreaRealUnit + vidroInfo.PesoKonst * vidroInfo.Espessuras(1) * vidroInfo.AreaRealUnit + vidroInfo.PesoKonst * vidroInfo.Espessuras(2) * vidroInfo.AreaRealUnit, 3, MidpointRounding.AwayFromZero)
                vidroInfo.PesoTotal = Math.Round(vidroInfo.PesoUnit * vidroInfo.Quant, 3, MidpointRounding.AwayFromZero)
        End Select

        ' Only a run that passes every check reaches this line and is flagged as successful.
        vidroInfo.IsSuccess = True
        Return vidroInfo
    End Function

    ''' <summary>
    ''' Picks the minimum-area surcharge percentage for the line's product type. The client value
    ''' wins when it is above 0, otherwise the configuration default is used. Returns -1 when any
    ''' input field is Nothing.
    ''' </summary>
    Private Function GetAgravamentoAreaMinimaValor(configuracao As Model.ConfiguracoesTable, cliente As Model.ClientesTable, documentoLn As Model.DocumentoLnTable, produto1 As Model.ProdutosTable) As Double
        Dim agravAreaMinPadrao As Integer = 0
        Dim agravAreaMinCli As Integer = 0
        ' All twelve config and client values are required, even though only one pair is used for
        ' a given product.
        If IsNothing(configuracao.AgrAMVTMP) Then
            Return -1
        End If
        If IsNothing(configuracao.AgrAMVI) Then
            Return -1
        End If
        If IsNothing(configuracao.AgrAMVL) Then
            Return -1
        End If
        If IsNothing(configuracao.AgrAMVS) Then
            Return -1
        End If
        If IsNothing(configuracao.AgrAMVD) Then
            Return -1
        End If
        If IsNothing(configuracao.AgrAMVT) Then
            Return -1
        End If
        If IsNothing(cliente.AgrAMVTMP) Then
            Return -1
        End If
        If IsNothing(cliente.AgrAMVI) Then
            Return -1
        End If
        If IsNothing(cliente.AgrAMVL) Then
            Return -1
        End If
        If IsNothing(cliente.AgrAMVS) Then
            Return -1
        End If
        If IsNothing(cliente.AgrAMVD) Then
            Return -1
        End If
        If IsNothing(cliente.AgrAMVT) Then
            Return -1
        End If
        If IsNothing(documentoLn.TpProd) Then
            Return -1
        End If
        If IsNothing(produto1.TpTemperado) Then
            Return -1
        End If
        If IsNothing(produto1.Categoria) Then
            Return -1
        End If
        If IsNothing(produto1.Tipo_Prod_2) Then
            Return -1
        End If
        ' Any type other than "VS", "VD" or "VT" leaves both values at 0, so the function returns
        ' 0.
        Select Case documentoLn.TpProd
            Case "VS"
                ' For single glass the first matching rule wins, in this order: tempered, then the
                ' trimmed category "Vidro Impresso"/"Printed Glass" (case-sensitive), then
                ' Tipo_Prod_2, then the plain rate.
                If produto1.TpTemperado Then  ''if(vidro == temperado)
                    agravAreaMinPadrao = configuracao.AgrAMVTMP
                    agravAreaMinCli = cliente.AgrAMVTMP
                ElseIf produto1.Categoria.Trim() = "Vidro Impresso" Or produto1.Categoria.Trim() = "Printed Glass" Then
                    agravAreaMinPadrao = configuracao.AgrAMVI
                    agravAreaMinCli = cliente.AgrAMVI
                ElseIf produto1.Tipo_Prod_2 Then
                    agravAreaMinPadrao = configuracao.AgrAMVL
                    agravAreaMinCli = cliente.AgrAMVL
                Else
                    agravAreaMinPadrao = configuracao.AgrAMVS
                    agravAreaMinCli = cliente.AgrAMVS
                End If
            Case "VD"
                agravAreaMinPadrao = configuracao.AgrAMVD
                agravAreaMinCli = cliente.AgrAMVD
            Case "VT"
                agravAreaMinPadrao = configuracao.AgrAMVT
                agravAreaMinCli = cliente.AgrAMVT
        End Select

        ' Example: a default of 20 with a client value of 0 returns 20, and a client value of 35
        ' returns 35. A negative client value also falls back to the default.
        Return If(agravAreaMinCli > 0, agravAreaMinCli, agravAreaMinPadrao)
    End Function

#End Region

End Class
