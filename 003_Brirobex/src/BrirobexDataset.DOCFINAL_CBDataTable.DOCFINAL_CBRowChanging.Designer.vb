Partial Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCFINAL_CBDataTable
        Inherits Global.System.Data.TypedTableBase(Of DOCFINAL_CBRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCFINAL_CBRowChanging As DOCFINAL_CBRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCFINAL_CBRowChanged As DOCFINAL_CBRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCFINAL_CBRowDeleting As DOCFINAL_CBRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCFINAL_CBRowDeleted As DOCFINAL_CBRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LiquidadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLiquidado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodDocForColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodDocFor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DataDocForColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataDocFor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVendedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ExportContColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExportCont
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmitirColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmitir
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Area_Total_OptzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea_Total_Optz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Peso_Total_OptzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeso_Total_Optz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_NC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_NCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_NC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Total_MLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal_ML
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_ConclusaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Conclusao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_FT_FCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_FT_FC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodFT_FCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodFT_FC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_GRM_FCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_GRM_FC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodGRM_FCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodGRM_FC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_GT_FCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_GT_FC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodGT_FCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodGT_FC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_GTO_FCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_GTO_FC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodGTO_FCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodGTO_FC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_VND_FCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_VND_FC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodVND_FCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodVND_FC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property HashColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHash
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DOCFINAL_CBRow
            Get
                Return CType(Me.Rows(index),DOCFINAL_CBRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDOCFINAL_CBRow(ByVal row As DOCFINAL_CBRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDOCFINAL_CBRow( _
                    ByVal Codigo As String,  _
                    ByVal Cod_Cliente As String,  _
                    ByVal Data_Pedido As Date,  _
                    ByVal Data_Entrega As Date,  _
                    ByVal Requisicao As String,  _
                    ByVal Area_Total As Decimal,  _
                    ByVal N_Linhas As Integer,  _
                    ByVal Total_PC As Integer,  _
                    ByVal Modificado As String,  _
                    ByVal Observacoes As String,  _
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
                    ByVal CodGRM As String,  _
                    ByVal Export_FT As Boolean,  _
                    ByVal CodFT As String,  _
                    ByVal Export_GT As Boolean,  _
                    ByVal CodGT As String,  _
                    ByVal Export_GTO As Boolean,  _
                    ByVal CodGTO As String,  _
                    ByVal Export_OP As Boolean,  _
                    ByVal CodOP As String,  _
                    ByVal Export_OPNC As Boolean,  _
                    ByVal CodOPNC As String,  _
                    ByVal Export_OPM As Boolean,  _
                    ByVal CodOPM As String,  _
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
                    ByVal Tipo_Doc As Integer,  _
                    ByVal Criado As String,  _
                    ByVal CodOrc As String,  _
                    ByVal Export_ORC As Boolean,  _
                    ByVal CodOPMT As String,  _
                    ByVal Export_OPMT As Boolean,  _
                    ByVal CodNTD As String,  _
                    ByVal Export_NTD As Boolean,  _
                    ByVal CodNTC As String,  _
                    ByVal Export_NTC As Boolean,  _
                    ByVal CodVND As String,  _
                    ByVal Export_VND As Boolean,  _
                    ByVal Pronto As Boolean,  _
                    ByVal Executing As Boolean,  _
                    ByVal Optimizado As Boolean,  _
                    ByVal AreaOptz As Decimal,  _
                    ByVal CodDEV As String,  _
                    ByVal Export_DEV As Boolean,  _
                    ByVal CodEMP As String,  _
                    ByVal Export_EMP As Boolean,  _
                    ByVal CodENC As String,  _
                    ByVal Export_ENC As Boolean,  _
                    ByVal Liquidado As Boolean,  _
                    ByVal CodDocFor As String,  _
                    ByVal DataDocFor As Date,  _
                    ByVal Vendedor As Integer,  _
                    ByVal ExportCont As Boolean,  _
                    ByVal Emitir As Boolean,  _
                    ByVal Area_Total_Optz As Decimal,  _
                    ByVal Peso_Total_Optz As Decimal,  _
                    ByVal Cod_NC As String,  _
                    ByVal Export_NC As Boolean,  _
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
                    ByVal Hash As String) As DOCFINAL_CBRow
            Dim rowDOCFINAL_CBRow As DOCFINAL_CBRow = CType(Me.NewRow,DOCFINAL_CBRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Codigo, Cod_Cliente, Data_Pedido, Data_Entrega, Requisicao, Area_Total, N_Linhas, Total_PC, Modificado, Observacoes, Nome_Cliente, CBarras, Peso_Total, OPrinted, Valor_Base, Descontos, CstTransp, ValorTotal, ValorIva, AgrvEnergetico, GrandTotal, Desconto_PP, PercentDescontoPP, ValorDescPP, PercentDescontoGlobal, DescontosGlobais, DataEmissao, CodRecibo, Export_GRM, CodGRM, Export_FT, CodFT, Export_GT, CodGT, Export_GTO, CodGTO, Export_OP, CodOP, Export_OPNC, CodOPNC, Export_OPM, CodOPM, Total_VD, Cod_Obra, Viatura, Local_Carga, Local_Descarga, Data_Carga, Hora_Carga, Nome, Morada, Localidade, Cod_Postal, Cidade, Pais, Mesmo_Destino, Tipo_Doc, Criado, CodOrc, Export_ORC, CodOPMT, Export_OPMT, CodNTD, Export_NTD, CodNTC, Export_NTC, CodVND, Export_VND, Pronto, Executing, Optimizado, AreaOptz, CodDEV, Export_DEV, CodEMP, Export_EMP, CodENC, Export_ENC, Liquidado, CodDocFor, DataDocFor, Vendedor, ExportCont, Emitir, Area_Total_Optz, Peso_Total_Optz, Cod_NC, Export_NC, Total_ML, Data_Conclusao, Export_FT_FC, CodFT_FC, Export_GRM_FC, CodGRM_FC, Export_GT_FC, CodGT_FC, Export_GTO_FC, CodGTO_FC, Export_VND_FC, CodVND_FC, Hash}
            rowDOCFINAL_CBRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDOCFINAL_CBRow)
            Return rowDOCFINAL_CBRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo_Auto(ByVal Codigo_Auto As Long) As DOCFINAL_CBRow
            Return CType(Me.Rows.Find(New Object() {Codigo_Auto}),DOCFINAL_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DOCFINAL_CBDataTable = CType(MyBase.Clone,DOCFINAL_CBDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DOCFINAL_CBDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodigo_Auto = MyBase.Columns("Codigo_Auto")
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnCod_Cliente = MyBase.Columns("Cod_Cliente")
            Me.columnData_Pedido = MyBase.Columns("Data_Pedido")
            Me.columnData_Entrega = MyBase.Columns("Data_Entrega")
            Me.columnRequisicao = MyBase.Columns("Requisicao")
            Me.columnArea_Total = MyBase.Columns("Area_Total")
            Me.columnN_Linhas = MyBase.Columns("N_Linhas")
            Me.columnTotal_PC = MyBase.Columns("Total_PC")
            Me.columnModificado = MyBase.Columns("Modificado")
            Me.columnObservacoes = MyBase.Columns("Observacoes")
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
            Me.columnCodGRM = MyBase.Columns("CodGRM")
            Me.columnExport_FT = MyBase.Columns("Export_FT")
            Me.columnCodFT = MyBase.Columns("CodFT")
            Me.columnExport_GT = MyBase.Columns("Export_GT")
            Me.columnCodGT = MyBase.Columns("CodGT")
            Me.columnExport_GTO = MyBase.Columns("Export_GTO")
            Me.columnCodGTO = MyBase.Columns("CodGTO")
            Me.columnExport_OP = MyBase.Columns("Export_OP")
            Me.columnCodOP = MyBase.Columns("CodOP")
            Me.columnExport_OPNC = MyBase.Columns("Export_OPNC")
            Me.columnCodOPNC = MyBase.Columns("CodOPNC")
            Me.columnExport_OPM = MyBase.Columns("Export_OPM")
            Me.columnCodOPM = MyBase.Columns("CodOPM")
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
            Me.columnCriado = MyBase.Columns("Criado")
            Me.columnCodOrc = MyBase.Columns("CodOrc")
            Me.columnExport_ORC = MyBase.Columns("Export_ORC")
            Me.columnCodOPMT = MyBase.Columns("CodOPMT")
            Me.columnExport_OPMT = MyBase.Columns("Export_OPMT")
            Me.columnCodNTD = MyBase.Columns("CodNTD")
            Me.columnExport_NTD = MyBase.Columns("Export_NTD")
            Me.columnCodNTC = MyBase.Columns("CodNTC")
            Me.columnExport_NTC = MyBase.Columns("Export_NTC")
            Me.columnCodVND = MyBase.Columns("CodVND")
            Me.columnExport_VND = MyBase.Columns("Export_VND")
            Me.columnPronto = MyBase.Columns("Pronto")
            Me.columnExecuting = MyBase.Columns("Executing")
            Me.columnOptimizado = MyBase.Columns("Optimizado")
            Me.columnAreaOptz = MyBase.Columns("AreaOptz")
            Me.columnCodDEV = MyBase.Columns("CodDEV")
            Me.columnExport_DEV = MyBase.Columns("Export_DEV")
            Me.columnCodEMP = MyBase.Columns("CodEMP")
            Me.columnExport_EMP = MyBase.Columns("Export_EMP")
            Me.columnCodENC = MyBase.Columns("CodENC")
            Me.columnExport_ENC = MyBase.Columns("Export_ENC")
            Me.columnLiquidado = MyBase.Columns("Liquidado")
            Me.columnCodDocFor = MyBase.Columns("CodDocFor")
            Me.columnDataDocFor = MyBase.Columns("DataDocFor")
            Me.columnVendedor = MyBase.Columns("Vendedor")
            Me.columnExportCont = MyBase.Columns("ExportCont")
            Me.columnEmitir = MyBase.Columns("Emitir")
            Me.columnArea_Total_Optz = MyBase.Columns("Area_Total_Optz")
            Me.columnPeso_Total_Optz = MyBase.Columns("Peso_Total_Optz")
            Me.columnCod_NC = MyBase.Columns("Cod_NC")
            Me.columnExport_NC = MyBase.Columns("Export_NC")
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
            Me.columnHash = MyBase.Columns("Hash")
        End Sub
        
    End Class
    
End Class
