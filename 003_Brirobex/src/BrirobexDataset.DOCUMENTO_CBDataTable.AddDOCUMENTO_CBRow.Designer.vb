Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCUMENTO_CBDataTable
        Inherits Global.System.Data.TypedTableBase(Of DOCUMENTO_CBRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDOCUMENTO_CBRow( _
                    ByVal Codigo As String,  _
                    ByVal Data_Pedido As Date,  _
                    ByVal Data_Entrega As Date,  _
                    ByVal Requisicao As String,  _
                    ByVal Area_Total As Decimal,  _
                    ByVal N_Linhas As Integer,  _
                    ByVal Total_PC As Integer,  _
                    ByVal Modificado As String,  _
                    ByVal Nome_Cliente As String,  _
                    ByVal CBarras As String,  _
                    ByVal Peso_Total As Decimal,  _
                    ByVal OPrinted As Boolean,  _
                    ByVal Valor_Base As Decimal,  _
                    ByVal Descontos As Decimal,  _
                    ByVal CstTransp As Decimal,  _
                    ByVal ValorTotal As Decimal,  _
                    ByVal ValorIva As Decimal,  _
                    ByVal AgrvEnergetico As Decimal,  _
                    ByVal GrandTotal As Decimal,  _
                    ByVal Desconto_PP As Boolean,  _
                    ByVal PercentDescontoPP As Decimal,  _
                    ByVal ValorDescPP As Decimal,  _
                    ByVal PercentDescontoGlobal As Decimal,  _
                    ByVal DescontosGlobais As Boolean,  _
                    ByVal DataEmissao As Date,  _
                    ByVal CodRecibo As String,  _
                    ByVal Export_GRM As Boolean,  _
                    ByVal Export_GT As Boolean,  _
                    ByVal Export_GTO As Boolean,  _
                    ByVal Export_OP As Boolean,  _
                    ByVal Export_OPNC As Boolean,  _
                    ByVal Export_OPM As Boolean,  _
                    ByVal Total_VD As Integer,  _
                    ByVal Cod_Obra As String,  _
                    ByVal Viatura As String,  _
                    ByVal Local_Carga As String,  _
                    ByVal Local_Descarga As String,  _
                    ByVal Data_Carga As Date,  _
                    ByVal Hora_Carga As String,  _
                    ByVal Nome As String,  _
                    ByVal Morada As String,  _
                    ByVal Localidade As String,  _
                    ByVal Cod_Postal As String,  _
                    ByVal Cidade As String,  _
                    ByVal Pais As String,  _
                    ByVal Mesmo_Destino As Boolean,  _
                    ByVal parentTIPOS_DOCUMENTOSRowByFK_DOCUMENTO_CB_TIPOS_DOCUMENTOS As TIPOS_DOCUMENTOSRow,  _
                    ByVal Export_FT As Boolean,  _
                    ByVal Criado As String,  _
                    ByVal Export_ORC As Boolean,  _
                    ByVal Export_OPMT As Boolean,  _
                    ByVal Export_NTD As Boolean,  _
                    ByVal Export_NTC As Boolean,  _
                    ByVal Export_VND As Boolean,  _
                    ByVal Pronto As Boolean,  _
                    ByVal Executing As Boolean,  _
                    ByVal Optimizado As Boolean,  _
                    ByVal AreaOptz As Decimal,  _
                    ByVal Cod_Cliente As String,  _
                    ByVal Export_DEV As Boolean,  _
                    ByVal Export_EMP As Boolean,  _
                    ByVal Export_ENC As Boolean,  _
                    ByVal Liquidado As Boolean,  _
                    ByVal CodDocFor As String,  _
                    ByVal DataDocFor As Date,  _
                    ByVal ExportCont As Boolean,  _
                    ByVal Emitir As Boolean,  _
                    ByVal Area_Total_Optz As Decimal,  _
                    ByVal Peso_Total_Optz As Decimal,  _
                    ByVal Observacoes As String,  _
                    ByVal Export_NC As Boolean,  _
                    ByVal CodGRM As String,  _
                    ByVal CodFT As String,  _
                    ByVal CodGT As String,  _
                    ByVal CodGTO As String,  _
                    ByVal CodOP As String,  _
                    ByVal CodOPNC As String,  _
                    ByVal CodOPM As String,  _
                    ByVal CodOrc As String,  _
                    ByVal CodOPMT As String,  _
                    ByVal CodNTD As String,  _
                    ByVal CodNTC As String,  _
                    ByVal CodVND As String,  _
                    ByVal CodDEV As String,  _
                    ByVal CodEMP As String,  _
                    ByVal CodENC As String,  _
                    ByVal Cod_NC As String,  _
                    ByVal Total_ML As Decimal,  _
                    ByVal Data_Conclusao As Date,  _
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
                    ByVal InvoiceStatus As String,  _
                    ByVal Hash As String,  _
                    ByVal HashControl As String,  _
                    ByVal Contencioso As Boolean,  _
                    ByVal VPendente As Decimal,  _
                    ByVal DataVencimento As Date,  _
                    ByVal Export_XML As Boolean,  _
                    ByVal intNumero As Long,  _
                    ByVal InEdit As Boolean,  _
                    ByVal Vendedor As String,  _
                    ByVal DataPago As Date,  _
                    ByVal PagoPor As String,  _
                    ByVal CodPagamento As String,  _
                    ByVal Taxa_Iva As String,  _
                    ByVal Cond_Pagamento As String,  _
                    ByVal RIsencao As String,  _
                    ByVal NIF As String,  _
                    ByVal TipoDespesa As String,  _
                    ByVal SentAT As Boolean,  _
                    ByVal Serie As String,  _
                    ByVal ATDocCodeID As String,  _
                    ByVal Percent_Retencao As Decimal,  _
                    ByVal Valor_Retencao As Decimal,  _
                    ByVal Total_Sem_Retencao As Decimal,  _
                    ByVal Sinal() As Byte,  _
                    ByVal EstOrcamento As String,  _
                    ByVal Cod_Contacto As String,  _
                    ByVal Referencia_MB As String,  _
                    ByVal Cambio As Decimal,  _
                    ByVal Moeda As String,  _
                    ByVal MoedaSec As String,  _
                    ByVal Zona_Cliente As Integer,  _
                    ByVal IMG As String) As DOCUMENTO_CBRow
            Dim rowDOCUMENTO_CBRow As DOCUMENTO_CBRow = CType(Me.NewRow,DOCUMENTO_CBRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Codigo, Data_Pedido, Data_Entrega, Requisicao, Area_Total, N_Linhas, Total_PC, Modificado, Nome_Cliente, CBarras, Peso_Total, OPrinted, Valor_Base, Descontos, CstTransp, ValorTotal, ValorIva, AgrvEnergetico, GrandTotal, Desconto_PP, PercentDescontoPP, ValorDescPP, PercentDescontoGlobal, DescontosGlobais, DataEmissao, CodRecibo, Export_GRM, Export_GT, Export_GTO, Export_OP, Export_OPNC, Export_OPM, Total_VD, Cod_Obra, Viatura, Local_Carga, Local_Descarga, Data_Carga, Hora_Carga, Nome, Morada, Localidade, Cod_Postal, Cidade, Pais, Mesmo_Destino, Nothing, Export_FT, Criado, Export_ORC, Export_OPMT, Export_NTD, Export_NTC, Export_VND, Pronto, Executing, Optimizado, AreaOptz, Cod_Cliente, Export_DEV, Export_EMP, Export_ENC, Liquidado, CodDocFor, DataDocFor, ExportCont, Emitir, Area_Total_Optz, Peso_Total_Optz, Observacoes, Export_NC, CodGRM, CodFT, CodGT, CodGTO, CodOP, CodOPNC, CodOPM, CodOrc, CodOPMT, CodNTD, CodNTC, CodVND, CodDEV, CodEMP, CodENC, Cod_NC, Total_ML, Data_Conclusao, Export_FT_FC, CodFT_FC, Export_GRM_FC, CodGRM_FC, Export_GT_FC, CodGT_FC, Export_GTO_FC, CodGTO_FC, Export_VND_FC, CodVND_FC, InvoiceStatus, Hash, HashControl, Contencioso, VPendente, DataVencimento, Export_XML, intNumero, InEdit, Vendedor, DataPago, PagoPor, CodPagamento, Taxa_Iva, Cond_Pagamento, RIsencao, NIF, TipoDespesa, SentAT, Serie, ATDocCodeID, Percent_Retencao, Valor_Retencao, Total_Sem_Retencao, Sinal, EstOrcamento, Cod_Contacto, Referencia_MB, Cambio, Moeda, MoedaSec, Zona_Cliente, IMG}
            If (Not (parentTIPOS_DOCUMENTOSRowByFK_DOCUMENTO_CB_TIPOS_DOCUMENTOS) Is Nothing) Then
                columnValuesArray(47) = parentTIPOS_DOCUMENTOSRowByFK_DOCUMENTO_CB_TIPOS_DOCUMENTOS(0)
            End If
            rowDOCUMENTO_CBRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDOCUMENTO_CBRow)
            Return rowDOCUMENTO_CBRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo_Auto(ByVal Codigo_Auto As Long) As DOCUMENTO_CBRow
            Return CType(Me.Rows.Find(New Object() {Codigo_Auto}),DOCUMENTO_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DOCUMENTO_CBDataTable = CType(MyBase.Clone,DOCUMENTO_CBDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DOCUMENTO_CBDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodigo_Auto = MyBase.Columns("Codigo_Auto")
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnData_Pedido = MyBase.Columns("Data_Pedido")
            Me.columnData_Entrega = MyBase.Columns("Data_Entrega")
            Me.columnRequisicao = MyBase.Columns("Requisicao")
            Me.columnArea_Total = MyBase.Columns("Area_Total")
            Me.columnN_Linhas = MyBase.Columns("N_Linhas")
            Me.columnTotal_PC = MyBase.Columns("Total_PC")
            Me.columnModificado = MyBase.Columns("Modificado")
            Me.columnNome_Cliente = MyBase.Columns("Nome_Cliente")
            Me.columnCBarras = MyBase.Columns("CBarras")
            Me.columnPeso_Total = MyBase.Columns("Peso_Total")
            Me.columnOPrinted = MyBase.Columns("OPrinted")
            Me.columnValor_Base = MyBase.Columns("Valor_Base")
            Me.columnDescontos = MyBase.Columns("Descontos")
            Me.columnCstTransp = MyBase.Columns("CstTransp")
            Me.columnValorTotal = MyBase.Columns("ValorTotal")
            Me.columnValorIva = MyBase.Columns("ValorIva")
            Me.columnAgrvEnergetico = MyBase.Columns("AgrvEnergetico")
            Me.columnGrandTotal = MyBase.Columns("GrandTotal")
            Me.columnDesconto_PP = MyBase.Columns("Desconto_PP")
            Me.columnPercentDescontoPP = MyBase.Columns("PercentDescontoPP")
            Me.columnValorDescPP = MyBase.Columns("ValorDescPP")
            Me.columnPercentDescontoGlobal = MyBase.Columns("PercentDescontoGlobal")
            Me.columnDescontosGlobais = MyBase.Columns("DescontosGlobais")
            Me.columnDataEmissao = MyBase.Columns("DataEmissao")
            Me.columnCodRecibo = MyBase.Columns("CodRecibo")
            Me.columnExport_GRM = MyBase.Columns("Export_GRM")
            Me.columnExport_GT = MyBase.Columns("Export_GT")
            Me.columnExport_GTO = MyBase.Columns("Export_GTO")
            Me.columnExport_OP = MyBase.Columns("Export_OP")
            Me.columnExport_OPNC = MyBase.Columns("Export_OPNC")
            Me.columnExport_OPM = MyBase.Columns("Export_OPM")
            Me.columnTotal_VD = MyBase.Columns("Total_VD")
            Me.columnCod_Obra = MyBase.Columns("Cod_Obra")
            Me.columnViatura = MyBase.Columns("Viatura")
            Me.columnLocal_Carga = MyBase.Columns("Local_Carga")
            Me.columnLocal_Descarga = MyBase.Columns("Local_Descarga")
            Me.columnData_Carga = MyBase.Columns("Data_Carga")
            Me.columnHora_Carga = MyBase.Columns("Hora_Carga")
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnMorada = MyBase.Columns("Morada")
            Me.columnLocalidade = MyBase.Columns("Localidade")
            Me.columnCod_Postal = MyBase.Columns("Cod_Postal")
            Me.columnCidade = MyBase.Columns("Cidade")
            Me.columnPais = MyBase.Columns("Pais")
            Me.columnMesmo_Destino = MyBase.Columns("Mesmo_Destino")
            Me.columnTipo_Doc = MyBase.Columns("Tipo_Doc")
            Me.columnExport_FT = MyBase.Columns("Export_FT")
            Me.columnCriado = MyBase.Columns("Criado")
            Me.columnExport_ORC = MyBase.Columns("Export_ORC")
            Me.columnExport_OPMT = MyBase.Columns("Export_OPMT")
            Me.columnExport_NTD = MyBase.Columns("Export_NTD")
            Me.columnExport_NTC = MyBase.Columns("Export_NTC")
            Me.columnExport_VND = MyBase.Columns("Export_VND")
            Me.columnPronto = MyBase.Columns("Pronto")
            Me.columnExecuting = MyBase.Columns("Executing")
            Me.columnOptimizado = MyBase.Columns("Optimizado")
            Me.columnAreaOptz = MyBase.Columns("AreaOptz")
            Me.columnCod_Cliente = MyBase.Columns("Cod_Cliente")
            Me.columnExport_DEV = MyBase.Columns("Export_DEV")
            Me.columnExport_EMP = MyBase.Columns("Export_EMP")
            Me.columnExport_ENC = MyBase.Columns("Export_ENC")
            Me.columnLiquidado = MyBase.Columns("Liquidado")
            Me.columnCodDocFor = MyBase.Columns("CodDocFor")
            Me.columnDataDocFor = MyBase.Columns("DataDocFor")
            Me.columnExportCont = MyBase.Columns("ExportCont")
            Me.columnEmitir = MyBase.Columns("Emitir")
            Me.columnArea_Total_Optz = MyBase.Columns("Area_Total_Optz")
            Me.columnPeso_Total_Optz = MyBase.Columns("Peso_Total_Optz")
            Me.columnObservacoes = MyBase.Columns("Observacoes")
            Me.columnExport_NC = MyBase.Columns("Export_NC")
            Me.columnCodGRM = MyBase.Columns("CodGRM")
            Me.columnCodFT = MyBase.Columns("CodFT")
            Me.columnCodGT = MyBase.Columns("CodGT")
            Me.columnCodGTO = MyBase.Columns("CodGTO")
            Me.columnCodOP = MyBase.Columns("CodOP")
            Me.columnCodOPNC = MyBase.Columns("CodOPNC")
            Me.columnCodOPM = MyBase.Columns("CodOPM")
            Me.columnCodOrc = MyBase.Columns("CodOrc")
            Me.columnCodOPMT = MyBase.Columns("CodOPMT")
            Me.columnCodNTD = MyBase.Columns("CodNTD")
            Me.columnCodNTC = MyBase.Columns("CodNTC")
            Me.columnCodVND = MyBase.Columns("CodVND")
            Me.columnCodDEV = MyBase.Columns("CodDEV")
            Me.columnCodEMP = MyBase.Columns("CodEMP")
            Me.columnCodENC = MyBase.Columns("CodENC")
            Me.columnCod_NC = MyBase.Columns("Cod_NC")
            Me.columnTotal_ML = MyBase.Columns("Total_ML")
            Me.columnData_Conclusao = MyBase.Columns("Data_Conclusao")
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
            Me.columnInvoiceStatus = MyBase.Columns("InvoiceStatus")
            Me.columnHash = MyBase.Columns("Hash")
            Me.columnHashControl = MyBase.Columns("HashControl")
            Me.columnContencioso = MyBase.Columns("Contencioso")
            Me.columnVPendente = MyBase.Columns("VPendente")
            Me.columnDataVencimento = MyBase.Columns("DataVencimento")
            Me.columnExport_XML = MyBase.Columns("Export_XML")
            Me.columnintNumero = MyBase.Columns("intNumero")
            Me.columnInEdit = MyBase.Columns("InEdit")
            Me.columnVendedor = MyBase.Columns("Vendedor")
            Me.columnDataPago = MyBase.Columns("DataPago")
            Me.columnPagoPor = MyBase.Columns("PagoPor")
            Me.columnCodPagamento = MyBase.Columns("CodPagamento")
            Me.columnTaxa_Iva = MyBase.Columns("Taxa_Iva")
            Me.columnCond_Pagamento = MyBase.Columns("Cond_Pagamento")
            Me.columnRIsencao = MyBase.Columns("RIsencao")
            Me.columnNIF = MyBase.Columns("NIF")
            Me.columnTipoDespesa = MyBase.Columns("TipoDespesa")
            Me.columnSentAT = MyBase.Columns("SentAT")
            Me.columnSerie = MyBase.Columns("Serie")
            Me.columnATDocCodeID = MyBase.Columns("ATDocCodeID")
            Me.columnPercent_Retencao = MyBase.Columns("Percent_Retencao")
            Me.columnValor_Retencao = MyBase.Columns("Valor_Retencao")
            Me.columnTotal_Sem_Retencao = MyBase.Columns("Total_Sem_Retencao")
            Me.columnSinal = MyBase.Columns("Sinal")
            Me.columnEstOrcamento = MyBase.Columns("EstOrcamento")
            Me.columnCod_Contacto = MyBase.Columns("Cod_Contacto")
            Me.columnReferencia_MB = MyBase.Columns("Referencia_MB")
            Me.columnCambio = MyBase.Columns("Cambio")
            Me.columnMoeda = MyBase.Columns("Moeda")
            Me.columnMoedaSec = MyBase.Columns("MoedaSec")
            Me.columnZona_Cliente = MyBase.Columns("Zona_Cliente")
            Me.columnIMG = MyBase.Columns("IMG")
        End Sub
        
    End Class
    
End Class
