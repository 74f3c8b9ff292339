Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCFINAL_CBDataTable
        Inherits Global.System.Data.TypedTableBase(Of DOCFINAL_CBRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodigo_Auto = New Global.System.Data.DataColumn("Codigo_Auto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo_Auto)
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnCod_Cliente = New Global.System.Data.DataColumn("Cod_Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Cliente)
            Me.columnData_Pedido = New Global.System.Data.DataColumn("Data_Pedido", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Pedido)
            Me.columnData_Entrega = New Global.System.Data.DataColumn("Data_Entrega", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Entrega)
            Me.columnRequisicao = New Global.System.Data.DataColumn("Requisicao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRequisicao)
            Me.columnArea_Total = New Global.System.Data.DataColumn("Area_Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea_Total)
            Me.columnN_Linhas = New Global.System.Data.DataColumn("N_Linhas", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnN_Linhas)
            Me.columnTotal_PC = New Global.System.Data.DataColumn("Total_PC", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_PC)
            Me.columnModificado = New Global.System.Data.DataColumn("Modificado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModificado)
            Me.columnObservacoes = New Global.System.Data.DataColumn("Observacoes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservacoes)
            Me.columnNome_Cliente = New Global.System.Data.DataColumn("Nome_Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome_Cliente)
            Me.columnCBarras = New Global.System.Data.DataColumn("CBarras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCBarras)
            Me.columnPeso_Total = New Global.System.Data.DataColumn("Peso_Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso_Total)
            Me.columnOPrinted = New Global.System.Data.DataColumn("OPrinted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPrinted)
            Me.columnValor_Base = New Global.System.Data.DataColumn("Valor_Base", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor_Base)
            Me.columnDescontos = New Global.System.Data.DataColumn("Descontos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescontos)
            Me.columnCstTransp = New Global.System.Data.DataColumn("CstTransp", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCstTransp)
            Me.columnValorTotal = New Global.System.Data.DataColumn("ValorTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorTotal)
            Me.columnValorIva = New Global.System.Data.DataColumn("ValorIva", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorIva)
            Me.columnAgrvEnergetico = New Global.System.Data.DataColumn("AgrvEnergetico", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgrvEnergetico)
            Me.columnGrandTotal = New Global.System.Data.DataColumn("GrandTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrandTotal)
            Me.columnDesconto_PP = New Global.System.Data.DataColumn("Desconto_PP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_PP)
            Me.columnPercentDescontoPP = New Global.System.Data.DataColumn("PercentDescontoPP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentDescontoPP)
            Me.columnValorDescPP = New Global.System.Data.DataColumn("ValorDescPP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorDescPP)
            Me.columnPercentDescontoGlobal = New Global.System.Data.DataColumn("PercentDescontoGlobal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentDescontoGlobal)
            Me.columnDescontosGlobais = New Global.System.Data.DataColumn("DescontosGlobais", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescontosGlobais)
            Me.columnDataEmissao = New Global.System.Data.DataColumn("DataEmissao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataEmissao)
            Me.columnCodRecibo = New Global.System.Data.DataColumn("CodRecibo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodRecibo)
            Me.columnExport_GRM = New Global.System.Data.DataColumn("Export_GRM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GRM)
            Me.columnCodGRM = New Global.System.Data.DataColumn("CodGRM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGRM)
            Me.columnExport_FT = New Global.System.Data.DataColumn("Export_FT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_FT)
            Me.columnCodFT = New Global.System.Data.DataColumn("CodFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodFT)
            Me.columnExport_GT = New Global.System.Data.DataColumn("Export_GT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GT)
            Me.columnCodGT = New Global.System.Data.DataColumn("CodGT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGT)
            Me.columnExport_GTO = New Global.System.Data.DataColumn("Export_GTO", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GTO)
            Me.columnCodGTO = New Global.System.Data.DataColumn("CodGTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGTO)
            Me.columnExport_OP = New Global.System.Data.DataColumn("Export_OP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OP)
            Me.columnCodOP = New Global.System.Data.DataColumn("CodOP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOP)
            Me.columnExport_OPNC = New Global.System.Data.DataColumn("Export_OPNC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OPNC)
            Me.columnCodOPNC = New Global.System.Data.DataColumn("CodOPNC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOPNC)
            Me.columnExport_OPM = New Global.System.Data.DataColumn("Export_OPM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OPM)
            Me.columnCodOPM = New Global.System.Data.DataColumn("CodOPM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOPM)
            Me.columnTotal_VD = New Global.System.Data.DataColumn("Total_VD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_VD)
            Me.columnCod_Obra = New Global.System.Data.DataColumn("Cod_Obra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Obra)
            Me.columnViatura = New Global.System.Data.DataColumn("Viatura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnViatura)
            Me.columnLocal_Carga = New Global.System.Data.DataColumn("Local_Carga", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocal_Carga)
            Me.columnLocal_Descarga = New Global.System.Data.DataColumn("Local_Descarga", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocal_Descarga)
            Me.columnData_Carga = New Global.System.Data.DataColumn("Data_Carga", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Carga)
            Me.columnHora_Carga = New Global.System.Data.DataColumn("Hora_Carga", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHora_Carga)
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnMorada = New Global.System.Data.DataColumn("Morada", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMorada)
            Me.columnLocalidade = New Global.System.Data.DataColumn("Localidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalidade)
            Me.columnCod_Postal = New Global.System.Data.DataColumn("Cod_Postal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Postal)
            Me.columnCidade = New Global.System.Data.DataColumn("Cidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCidade)
            Me.columnPais = New Global.System.Data.DataColumn("Pais", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPais)
            Me.columnMesmo_Destino = New Global.System.Data.DataColumn("Mesmo_Destino", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMesmo_Destino)
            Me.columnTipo_Doc = New Global.System.Data.DataColumn("Tipo_Doc", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_Doc)
            Me.columnCriado = New Global.System.Data.DataColumn("Criado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriado)
            Me.columnCodOrc = New Global.System.Data.DataColumn("CodOrc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOrc)
            Me.columnExport_ORC = New Global.System.Data.DataColumn("Export_ORC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_ORC)
            Me.columnCodOPMT = New Global.System.Data.DataColumn("CodOPMT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodOPMT)
            Me.columnExport_OPMT = New Global.System.Data.DataColumn("Export_OPMT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_OPMT)
            Me.columnCodNTD = New Global.System.Data.DataColumn("CodNTD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodNTD)
            Me.columnExport_NTD = New Global.System.Data.DataColumn("Export_NTD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_NTD)
            Me.columnCodNTC = New Global.System.Data.DataColumn("CodNTC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodNTC)
            Me.columnExport_NTC = New Global.System.Data.DataColumn("Export_NTC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_NTC)
            Me.columnCodVND = New Global.System.Data.DataColumn("CodVND", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodVND)
            Me.columnExport_VND = New Global.System.Data.DataColumn("Export_VND", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_VND)
            Me.columnPronto = New Global.System.Data.DataColumn("Pronto", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPronto)
            Me.columnExecuting = New Global.System.Data.DataColumn("Executing", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExecuting)
            Me.columnOptimizado = New Global.System.Data.DataColumn("Optimizado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOptimizado)
            Me.columnAreaOptz = New Global.System.Data.DataColumn("AreaOptz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaOptz)
            Me.columnCodDEV = New Global.System.Data.DataColumn("CodDEV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDEV)
            Me.columnExport_DEV = New Global.System.Data.DataColumn("Export_DEV", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_DEV)
            Me.columnCodEMP = New Global.System.Data.DataColumn("CodEMP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodEMP)
            Me.columnExport_EMP = New Global.System.Data.DataColumn("Export_EMP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_EMP)
            Me.columnCodENC = New Global.System.Data.DataColumn("CodENC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodENC)
            Me.columnExport_ENC = New Global.System.Data.DataColumn("Export_ENC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_ENC)
            Me.columnLiquidado = New Global.System.Data.DataColumn("Liquidado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLiquidado)
            Me.columnCodDocFor = New Global.System.Data.DataColumn("CodDocFor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodDocFor)
            Me.columnDataDocFor = New Global.System.Data.DataColumn("DataDocFor", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDocFor)
            Me.columnVendedor = New Global.System.Data.DataColumn("Vendedor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendedor)
            Me.columnExportCont = New Global.System.Data.DataColumn("ExportCont", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportCont)
            Me.columnEmitir = New Global.System.Data.DataColumn("Emitir", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmitir)
            Me.columnArea_Total_Optz = New Global.System.Data.DataColumn("Area_Total_Optz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArea_Total_Optz)
            Me.columnPeso_Total_Optz = New Global.System.Data.DataColumn("Peso_Total_Optz", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeso_Total_Optz)
            Me.columnCod_NC = New Global.System.Data.DataColumn("Cod_NC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_NC)
            Me.columnExport_NC = New Global.System.Data.DataColumn("Export_NC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_NC)
            Me.columnTotal_ML = New Global.System.Data.DataColumn("Total_ML", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal_ML)
            Me.columnData_Conclusao = New Global.System.Data.DataColumn("Data_Conclusao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Conclusao)
            Me.columnExport_FT_FC = New Global.System.Data.DataColumn("Export_FT_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_FT_FC)
            Me.columnCodFT_FC = New Global.System.Data.DataColumn("CodFT_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodFT_FC)
            Me.columnExport_GRM_FC = New Global.System.Data.DataColumn("Export_GRM_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GRM_FC)
            Me.columnCodGRM_FC = New Global.System.Data.DataColumn("CodGRM_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGRM_FC)
            Me.columnExport_GT_FC = New Global.System.Data.DataColumn("Export_GT_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GT_FC)
            Me.columnCodGT_FC = New Global.System.Data.DataColumn("CodGT_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGT_FC)
            Me.columnExport_GTO_FC = New Global.System.Data.DataColumn("Export_GTO_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_GTO_FC)
            Me.columnCodGTO_FC = New Global.System.Data.DataColumn("CodGTO_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodGTO_FC)
            Me.columnExport_VND_FC = New Global.System.Data.DataColumn("Export_VND_FC", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExport_VND_FC)
            Me.columnCodVND_FC = New Global.System.Data.DataColumn("CodVND_FC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodVND_FC)
            Me.columnHash = New Global.System.Data.DataColumn("Hash", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHash)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo_Auto}, true))
            Me.columnCodigo_Auto.AutoIncrement = true
            Me.columnCodigo_Auto.AutoIncrementSeed = -1
            Me.columnCodigo_Auto.AutoIncrementStep = -1
            Me.columnCodigo_Auto.AllowDBNull = false
            Me.columnCodigo_Auto.ReadOnly = true
            Me.columnCodigo_Auto.Unique = true
            Me.columnCodigo.MaxLength = 20
            Me.columnCod_Cliente.MaxLength = 10
            Me.columnRequisicao.MaxLength = 100
            Me.columnModificado.MaxLength = 50
            Me.columnObservacoes.MaxLength = 500
            Me.columnNome_Cliente.MaxLength = 100
            Me.columnCBarras.MaxLength = 100
            Me.columnCodRecibo.MaxLength = 20
            Me.columnCodGRM.MaxLength = 100
            Me.columnCodFT.MaxLength = 100
            Me.columnCodGT.MaxLength = 100
            Me.columnCodGTO.MaxLength = 100
            Me.columnCodOP.MaxLength = 100
            Me.columnCodOPNC.MaxLength = 100
            Me.columnCodOPM.MaxLength = 100
            Me.columnCod_Obra.MaxLength = 20
            Me.columnViatura.MaxLength = 12
            Me.columnLocal_Carga.MaxLength = 50
            Me.columnLocal_Descarga.MaxLength = 50
            Me.columnHora_Carga.MaxLength = 5
            Me.columnNome.MaxLength = 100
            Me.columnMorada.MaxLength = 160
            Me.columnLocalidade.MaxLength = 100
            Me.columnCod_Postal.MaxLength = 8
            Me.columnCidade.MaxLength = 100
            Me.columnPais.MaxLength = 50
            Me.columnCriado.MaxLength = 50
            Me.columnCodOrc.MaxLength = 100
            Me.columnCodOPMT.MaxLength = 100
            Me.columnCodNTD.MaxLength = 100
            Me.columnCodNTC.MaxLength = 100
            Me.columnCodVND.MaxLength = 100
            Me.columnCodDEV.MaxLength = 100
            Me.columnCodEMP.MaxLength = 100
            Me.columnCodENC.MaxLength = 100
            Me.columnCodDocFor.MaxLength = 50
            Me.columnCod_NC.MaxLength = 100
            Me.columnCodFT_FC.MaxLength = 100
            Me.columnCodGRM_FC.MaxLength = 100
            Me.columnCodGT_FC.MaxLength = 100
            Me.columnCodGTO_FC.MaxLength = 100
            Me.columnCodVND_FC.MaxLength = 100
            Me.columnHash.MaxLength = 200
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDOCFINAL_CBRow() As DOCFINAL_CBRow
            Return CType(Me.NewRow,DOCFINAL_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DOCFINAL_CBRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DOCFINAL_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DOCFINAL_CBRowChangedEvent) Is Nothing) Then
                RaiseEvent DOCFINAL_CBRowChanged(Me, New DOCFINAL_CBRowChangeEvent(CType(e.Row,DOCFINAL_CBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DOCFINAL_CBRowChangingEvent) Is Nothing) Then
                RaiseEvent DOCFINAL_CBRowChanging(Me, New DOCFINAL_CBRowChangeEvent(CType(e.Row,DOCFINAL_CBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DOCFINAL_CBRowDeletedEvent) Is Nothing) Then
                RaiseEvent DOCFINAL_CBRowDeleted(Me, New DOCFINAL_CBRowChangeEvent(CType(e.Row,DOCFINAL_CBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DOCFINAL_CBRowDeletingEvent) Is Nothing) Then
                RaiseEvent DOCFINAL_CBRowDeleting(Me, New DOCFINAL_CBRowChangeEvent(CType(e.Row,DOCFINAL_CBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDOCFINAL_CBRow(ByVal row As DOCFINAL_CBRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As BrirobexDataset = New BrirobexDataset()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DOCFINAL_CBDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
End Class
