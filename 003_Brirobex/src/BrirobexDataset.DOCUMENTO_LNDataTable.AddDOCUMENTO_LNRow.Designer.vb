Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCUMENTO_LNDataTable
        Inherits Global.System.Data.TypedTableBase(Of DOCUMENTO_LNRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDOCUMENTO_LNRow(ByVal row As DOCUMENTO_LNRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDOCUMENTO_LNRow( _
                    ByVal parentDOCUMENTO_CBRowByFK__DOCUMENTO_LN_DOCUMENTO_CB As DOCUMENTO_CBRow,  _
                    ByVal Cod_Prod As String,  _
                    ByVal Quantidade As Decimal,  _
                    ByVal Largura As Integer,  _
                    ByVal Altura As Integer,  _
                    ByVal VLargura As Integer,  _
                    ByVal VAltura As Integer,  _
                    ByVal CBarras As String,  _
                    ByVal Area As Decimal,  _
                    ByVal Peso_Unit As Decimal,  _
                    ByVal Peso_TL As Decimal,  _
                    ByVal parentDOCUMENTO_WORK_CBRowByFK_DOCUMENTO_LN_DOCUMENTO_WORK_CB As DOCUMENTO_WORK_CBRow,  _
                    ByVal Notas As String,  _
                    ByVal TpProd As String,  _
                    ByVal CaixaDp As String,  _
                    ByVal Cod_Prod_Dp As String,  _
                    ByVal CaixaTrp As String,  _
                    ByVal Cod_Prod_Trp As String,  _
                    ByVal ArestaMM As Integer,  _
                    ByVal Area_Unit As Decimal,  _
                    ByVal Preco_M2 As Decimal,  _
                    ByVal Preco_Unit As Decimal,  _
                    ByVal Descontos As Decimal,  _
                    ByVal Preco_Total As Decimal,  _
                    ByVal Desconto_1 As Decimal,  _
                    ByVal Desconto_2 As Decimal,  _
                    ByVal Desconto_3 As Decimal,  _
                    ByVal NArestasLarg As Integer,  _
                    ByVal NArestasAlt As Integer,  _
                    ByVal Instalacao As String,  _
                    ByVal NPerfilAlt As Integer,  _
                    ByVal NPerfilLarg As Integer,  _
                    ByVal Pronto As Boolean,  _
                    ByVal Executing As Boolean,  _
                    ByVal Forma As String,  _
                    ByVal Optimizado As Boolean,  _
                    ByVal Linha As Integer,  _
                    ByVal Optimizado2 As Boolean,  _
                    ByVal Optimizado3 As Boolean,  _
                    ByVal AreaOptz As Decimal,  _
                    ByVal Export_GRM As Boolean,  _
                    ByVal Export_GT As Boolean,  _
                    ByVal Export_GTO As Boolean,  _
                    ByVal Export_OP As Boolean,  _
                    ByVal Export_OPNC As Boolean,  _
                    ByVal Export_OPM As Boolean,  _
                    ByVal Export_FT As Boolean,  _
                    ByVal Export_ORC As Boolean,  _
                    ByVal Export_OPMT As Boolean,  _
                    ByVal Export_NTD As Boolean,  _
                    ByVal Export_NTC As Boolean,  _
                    ByVal Export_VND As Boolean,  _
                    ByVal CodGRM As String,  _
                    ByVal CodGT As String,  _
                    ByVal CodGTO As String,  _
                    ByVal CodOP As String,  _
                    ByVal CodOPNC As String,  _
                    ByVal CodOPM As String,  _
                    ByVal CodFT As String,  _
                    ByVal CodORC As String,  _
                    ByVal CodOPMT As String,  _
                    ByVal CodNTD As String,  _
                    ByVal CodNTC As String,  _
                    ByVal CodVND As String,  _
                    ByVal Prioritario As Boolean,  _
                    ByVal Export_DEV As Boolean,  _
                    ByVal Export_ENC As Boolean,  _
                    ByVal Export_EMP As Boolean,  _
                    ByVal CodDEV As String,  _
                    ByVal CodENC As String,  _
                    ByVal CodEMP As String,  _
                    ByVal QuantProduzir As Integer,  _
                    ByVal ArestaMM_2 As Integer,  _
                    ByVal ArestaMM_3 As Integer,  _
                    ByVal QuantProduzido As Integer,  _
                    ByVal UMedida As String,  _
                    ByVal Valor1 As Decimal,  _
                    ByVal Valor2 As Decimal,  _
                    ByVal Valor3 As Decimal,  _
                    ByVal PrecoBase As Decimal,  _
                    ByVal ValorCXDP As Decimal,  _
                    ByVal ValorCXTP As Decimal,  _
                    ByVal PrecoManual As Boolean,  _
                    ByVal Descricao As String,  _
                    ByVal Taxa_Iva As Decimal,  _
                    ByVal Valor_Iva As Decimal,  _
                    ByVal Referencia As String,  _
                    ByVal LargOpti_1 As Integer,  _
                    ByVal AltOpti_1 As Integer,  _
                    ByVal LargOpti_2 As Integer,  _
                    ByVal AltOpti_2 As Integer,  _
                    ByVal LargOpti_3 As Integer,  _
                    ByVal AltOpti_3 As Integer,  _
                    ByVal Agravamentos As Boolean,  _
                    ByVal Decalado As Boolean,  _
                    ByVal Area_Unit_Optz As Decimal,  _
                    ByVal Area_Total_Optz As Decimal,  _
                    ByVal Peso_Unit_Optz As Decimal,  _
                    ByVal Peso_Total_Optz As Decimal,  _
                    ByVal Cod_NC As String,  _
                    ByVal Export_NC As Boolean,  _
                    ByVal CodFornecedor As String,  _
                    ByVal Export_FT_FC As Boolean,  _
                    ByVal CodFT_FC As String,  _
                    ByVal Export_GRM_FC As Boolean,  _
                    ByVal CodGRM_FC As String,  _
                    ByVal Export_GT_FC As Boolean,  _
                    ByVal CodGT_FC As String,  _
                    ByVal Export_GTO_FC As Boolean,  _
                    ByVal CodGTO_FC As String,  _
                    ByVal Export_VND_FC As Boolean,  _
                    ByVal CodVND_FC As String,  _
                    ByVal MdCalc As String,  _
                    ByVal ChMdCalc As Boolean,  _
                    ByVal CPrdDesc As String,  _
                    ByVal QtCPrd As String,  _
                    ByVal Quant_Seguranca As Integer,  _
                    ByVal RIsencao As String,  _
                    ByVal Orig_Retalhos As String,  _
                    ByVal VChapa As Boolean,  _
                    ByVal Cod_Lote As String,  _
                    ByVal CtrCustos As String,  _
                    ByVal BLOQUEIA_EXPORTACOES As Boolean,  _
                    ByVal CodigoExternoClienteCbId As Long,  _
                    ByVal CodigoExternoClienteCbCode As String,  _
                    ByVal GroupedExternalCodeHeaderId As Integer,  _
                    ByVal GroupedExternalCodeHeaderCode As String,  _
                    ByVal GroupedExternalCodeHeaderQuantity As Decimal,  _
                    ByVal LineOrder As Long,  _
                    ByVal UniqueProductID As Long,  _
                    ByVal UniqueProductCode As String) As DOCUMENTO_LNRow
            Dim rowDOCUMENTO_LNRow As DOCUMENTO_LNRow = CType(Me.NewRow,DOCUMENTO_LNRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Cod_Prod, Quantidade, Largura, Altura, VLargura, VAltura, CBarras, Area, Peso_Unit, Peso_TL, Nothing, Notas, TpProd, CaixaDp, Cod_Prod_Dp, CaixaTrp, Cod_Prod_Trp, ArestaMM, Area_Unit, Preco_M2, Preco_Unit, Descontos, Preco_Total, Desconto_1, Desconto_2, Desconto_3, NArestasLarg, NArestasAlt, Instalacao, NPerfilAlt, NPerfilLarg, Pronto, Executing, Forma, Optimizado, Linha, Optimizado2, Optimizado3, AreaOptz, Export_GRM, Export_GT, Export_GTO, Export_OP, Export_OPNC, Export_OPM, Export_FT, Export_ORC, Export_OPMT, Export_NTD, Export_NTC, Export_VND, CodGRM, CodGT, CodGTO, CodOP, CodOPNC, CodOPM, CodFT, CodORC, CodOPMT, CodNTD, CodNTC, CodVND, Prioritario, Export_DEV, Export_ENC, Export_EMP, CodDEV, CodENC, CodEMP, QuantProduzir, ArestaMM_2, ArestaMM_3, QuantProduzido, UMedida, Valor1, Valor2, Valor3, PrecoBase, ValorCXDP, ValorCXTP, PrecoManual, Descricao, Taxa_Iva, Valor_Iva, Referencia, LargOpti_1, AltOpti_1, LargOpti_2, AltOpti_2, LargOpti_3, AltOpti_3, Agravamentos, Decalado, Area_Unit_Optz, Area_Total_Optz, Peso_Unit_Optz, Peso_Total_Optz, Cod_NC, Export_NC, CodFornecedor, Export_FT_FC, CodFT_FC, Export_GRM_FC, CodGRM_FC, Export_GT_FC, CodGT_FC, Export_GTO_FC, CodGTO_FC, Export_VND_FC, CodVND_FC, MdCalc, ChMdCalc, CPrdDesc, QtCPrd, Quant_Seguranca, RIsencao, Orig_Retalhos, VChapa, Cod_Lote, CtrCustos, BLOQUEIA_EXPORTACOES, CodigoExternoClienteCbId, CodigoExternoClienteCbCode, GroupedExternalCodeHeaderId, GroupedExternalCodeHeaderCode, GroupedExternalCodeHeaderQuantity, LineOrder, UniqueProductID, UniqueProductCode}
            If (Not (parentDOCUMENTO_CBRowByFK__DOCUMENTO_LN_DOCUMENTO_CB) Is Nothing) Then
                columnValuesArray(1) = parentDOCUMENTO_CBRowByFK__DOCUMENTO_LN_DOCUMENTO_CB(0)
            End If
            If (Not (parentDOCUMENTO_WORK_CBRowByFK_DOCUMENTO_LN_DOCUMENTO_WORK_CB) Is Nothing) Then
                columnValuesArray(12) = parentDOCUMENTO_WORK_CBRowByFK_DOCUMENTO_LN_DOCUMENTO_WORK_CB(0)
            End If
            rowDOCUMENTO_LNRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDOCUMENTO_LNRow)
            Return rowDOCUMENTO_LNRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo_Auto(ByVal Codigo_Auto As Long) As DOCUMENTO_LNRow
            Return CType(Me.Rows.Find(New Object() {Codigo_Auto}),DOCUMENTO_LNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DOCUMENTO_LNDataTable = CType(MyBase.Clone,DOCUMENTO_LNDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DOCUMENTO_LNDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodigo_Auto = MyBase.Columns("Codigo_Auto")
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnCod_Prod = MyBase.Columns("Cod_Prod")
            Me.columnQuantidade = MyBase.Columns("Quantidade")
            Me.columnLargura = MyBase.Columns("Largura")
            Me.columnAltura = MyBase.Columns("Altura")
            Me.columnVLargura = MyBase.Columns("VLargura")
            Me.columnVAltura = MyBase.Columns("VAltura")
            Me.columnCBarras = MyBase.Columns("CBarras")
            Me.columnArea = MyBase.Columns("Area")
            Me.columnPeso_Unit = MyBase.Columns("Peso_Unit")
            Me.columnPeso_TL = MyBase.Columns("Peso_TL")
            Me.columnCodWork = MyBase.Columns("CodWork")
            Me.columnNotas = MyBase.Columns("Notas")
            Me.columnTpProd = MyBase.Columns("TpProd")
            Me.columnCaixaDp = MyBase.Columns("CaixaDp")
            Me.columnCod_Prod_Dp = MyBase.Columns("Cod_Prod_Dp")
            Me.columnCaixaTrp = MyBase.Columns("CaixaTrp")
            Me.columnCod_Prod_Trp = MyBase.Columns("Cod_Prod_Trp")
            Me.columnArestaMM = MyBase.Columns("ArestaMM")
            Me.columnArea_Unit = MyBase.Columns("Area_Unit")
            Me.columnPreco_M2 = MyBase.Columns("Preco_M2")
            Me.columnPreco_Unit = MyBase.Columns("Preco_Unit")
            Me.columnDescontos = MyBase.Columns("Descontos")
            Me.columnPreco_Total = MyBase.Columns("Preco_Total")
            Me.columnDesconto_1 = MyBase.Columns("Desconto_1")
            Me.columnDesconto_2 = MyBase.Columns("Desconto_2")
            Me.columnDesconto_3 = MyBase.Columns("Desconto_3")
            Me.columnNArestasLarg = MyBase.Columns("NArestasLarg")
            Me.columnNArestasAlt = MyBase.Columns("NArestasAlt")
            Me.columnInstalacao = MyBase.Columns("Instalacao")
            Me.columnNPerfilAlt = MyBase.Columns("NPerfilAlt")
            Me.columnNPerfilLarg = MyBase.Columns("NPerfilLarg")
            Me.columnPronto = MyBase.Columns("Pronto")
            Me.columnExecuting = MyBase.Columns("Executing")
            Me.columnForma = MyBase.Columns("Forma")
            Me.columnOptimizado = MyBase.Columns("Optimizado")
            Me.columnLinha = MyBase.Columns("Linha")
            Me.columnOptimizado2 = MyBase.Columns("Optimizado2")
            Me.columnOptimizado3 = MyBase.Columns("Optimizado3")
            Me.columnAreaOptz = MyBase.Columns("AreaOptz")
            Me.columnExport_GRM = MyBase.Columns("Export_GRM")
            Me.columnExport_GT = MyBase.Columns("Export_GT")
            Me.columnExport_GTO = MyBase.Columns("Export_GTO")
            Me.columnExport_OP = MyBase.Columns("Export_OP")
            Me.columnExport_OPNC = MyBase.Columns("Export_OPNC")
            Me.columnExport_OPM = MyBase.Columns("Export_OPM")
            Me.columnExport_FT = MyBase.Columns("Export_FT")
            Me.columnExport_ORC = MyBase.Columns("Export_ORC")
            Me.columnExport_OPMT = MyBase.Columns("Export_OPMT")
            Me.columnExport_NTD = MyBase.Columns("Export_NTD")
            Me.columnExport_NTC = MyBase.Columns("Export_NTC")
            Me.columnExport_VND = MyBase.Columns("Export_VND")
            Me.columnCodGRM = MyBase.Columns("CodGRM")
            Me.columnCodGT = MyBase.Columns("CodGT")
            Me.columnCodGTO = MyBase.Columns("CodGTO")
            Me.columnCodOP = MyBase.Columns("CodOP")
            Me.columnCodOPNC = MyBase.Columns("CodOPNC")
            Me.columnCodOPM = MyBase.Columns("CodOPM")
            Me.columnCodFT = MyBase.Columns("CodFT")
            Me.columnCodORC = MyBase.Columns("CodORC")
            Me.columnCodOPMT = MyBase.Columns("CodOPMT")
            Me.columnCodNTD = MyBase.Columns("CodNTD")
            Me.columnCodNTC = MyBase.Columns("CodNTC")
            Me.columnCodVND = MyBase.Columns("CodVND")
            Me.columnPrioritario = MyBase.Columns("Prioritario")
            Me.columnExport_DEV = MyBase.Columns("Export_DEV")
            Me.columnExport_ENC = MyBase.Columns("Export_ENC")
            Me.columnExport_EMP = MyBase.Columns("Export_EMP")
            Me.columnCodDEV = MyBase.Columns("CodDEV")
            Me.columnCodENC = MyBase.Columns("CodENC")
            Me.columnCodEMP = MyBase.Columns("CodEMP")
            Me.columnQuantProduzir = MyBase.Columns("QuantProduzir")
            Me.columnArestaMM_2 = MyBase.Columns("ArestaMM_2")
            Me.columnArestaMM_3 = MyBase.Columns("ArestaMM_3")
            Me.columnQuantProduzido = MyBase.Columns("QuantProduzido")
            Me.columnUMedida = MyBase.Columns("UMedida")
            Me.columnValor1 = MyBase.Columns("Valor1")
            Me.columnValor2 = MyBase.Columns("Valor2")
            Me.columnValor3 = MyBase.Columns("Valor3")
            Me.columnPrecoBase = MyBase.Columns("PrecoBase")
            Me.columnValorCXDP = MyBase.Columns("ValorCXDP")
            Me.columnValorCXTP = MyBase.Columns("ValorCXTP")
            Me.columnPrecoManual = MyBase.Columns("PrecoManual")
            Me.columnDescricao = MyBase.Columns("Descricao")
            Me.columnTaxa_Iva = MyBase.Columns("Taxa_Iva")
            Me.columnValor_Iva = MyBase.Columns("Valor_Iva")
            Me.columnReferencia = MyBase.Columns("Referencia")
            Me.columnLargOpti_1 = MyBase.Columns("LargOpti_1")
            Me.columnAltOpti_1 = MyBase.Columns("AltOpti_1")
            Me.columnLargOpti_2 = MyBase.Columns("LargOpti_2")
            Me.columnAltOpti_2 = MyBase.Columns("AltOpti_2")
            Me.columnLargOpti_3 = MyBase.Columns("LargOpti_3")
            Me.columnAltOpti_3 = MyBase.Columns("AltOpti_3")
            Me.columnAgravamentos = MyBase.Columns("Agravamentos")
            Me.columnDecalado = MyBase.Columns("Decalado")
            Me.columnArea_Unit_Optz = MyBase.Columns("Area_Unit_Optz")
            Me.columnArea_Total_Optz = MyBase.Columns("Area_Total_Optz")
            Me.columnPeso_Unit_Optz = MyBase.Columns("Peso_Unit_Optz")
            Me.columnPeso_Total_Optz = MyBase.Columns("Peso_Total_Optz")
            Me.columnCod_NC = MyBase.Columns("Cod_NC")
            Me.columnExport_NC = MyBase.Columns("Export_NC")
            Me.columnCodFornecedor = MyBase.Columns("CodFornecedor")
            Me.columnExport_FT_FC = MyBase.Columns("Export_FT_FC")
            Me.columnCodFT_FC = MyBase.Columns("CodFT_FC")
            Me.columnExport_GRM_FC = MyBase.Columns("Export_GRM_FC")
            Me.columnCodGRM_FC = MyBase.Columns("CodGRM_FC")
            Me.columnExport_GT_FC = MyBase.Columns("Export_GT_FC")
            Me.columnCodGT_FC = MyBase.Columns("CodGT_FC")
            Me.columnExport_GTO_FC = MyBase.Columns("Export_GTO_FC")
            Me.columnCodGTO_FC = MyBase.Columns("CodGTO_FC")
            Me.columnExport_VND_FC = MyBase.Columns("Export_VND_FC")
            Me.columnCodVND_FC = MyBase.Columns("CodVND_FC")
            Me.columnMdCalc = MyBase.Columns("MdCalc")
            Me.columnChMdCalc = MyBase.Columns("ChMdCalc")
            Me.columnCPrdDesc = MyBase.Columns("CPrdDesc")
            Me.columnQtCPrd = MyBase.Columns("QtCPrd")
            Me.columnQuant_Seguranca = MyBase.Columns("Quant_Seguranca")
            Me.columnRIsencao = MyBase.Columns("RIsencao")
            Me.columnOrig_Retalhos = MyBase.Columns("Orig_Retalhos")
            Me.columnVChapa = MyBase.Columns("VChapa")
            Me.columnCod_Lote = MyBase.Columns("Cod_Lote")
            Me.columnCtrCustos = MyBase.Columns("CtrCustos")
            Me.columnBLOQUEIA_EXPORTACOES = MyBase.Columns("BLOQUEIA_EXPORTACOES")
            Me.columnCodigoExternoClienteCbId = MyBase.Columns("CodigoExternoClienteCbId")
            Me.columnCodigoExternoClienteCbCode = MyBase.Columns("CodigoExternoClienteCbCode")
            Me.columnGroupedExternalCodeHeaderId = MyBase.Columns("GroupedExternalCodeHeaderId")
            Me.columnGroupedExternalCodeHeaderCode = MyBase.Columns("GroupedExternalCodeHeaderCode")
            Me.columnGroupedExternalCodeHeaderQuantity = MyBase.Columns("GroupedExternalCodeHeaderQuantity")
            Me.columnLineOrder = MyBase.Columns("LineOrder")
            Me.columnUniqueProductID = MyBase.Columns("UniqueProductID")
            Me.columnUniqueProductCode = MyBase.Columns("UniqueProductCode")
        End Sub
        
    End Class
    
End Class
