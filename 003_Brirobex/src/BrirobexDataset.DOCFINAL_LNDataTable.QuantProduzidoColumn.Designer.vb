Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCFINAL_LNDataTable
        Inherits Global.System.Data.TypedTableBase(Of DOCFINAL_LNRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QuantProduzidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantProduzido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property UMedidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUMedida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Valor1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Valor2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Valor3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrecoBaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrecoBase
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ValorCXDPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValorCXDP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ValorCXTPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValorCXTP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrecoManualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrecoManual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Taxa_IvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaxa_Iva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Valor_IvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor_Iva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ReferenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AgravamentosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgravamentos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LargOpti_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLargOpti_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LargOpti_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLargOpti_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AltOpti_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltOpti_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AltOpti_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltOpti_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LargOpti_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLargOpti_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AltOpti_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltOpti_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DecaladoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDecalado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Area_Unit_OptzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea_Unit_Optz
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
        Public ReadOnly Property Peso_Unit_OptzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeso_Unit_Optz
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
        Public ReadOnly Property CodFornecedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodFornecedor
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
        Public ReadOnly Property MdCalcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMdCalc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ChMdCalcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChMdCalc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CPrdDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPrdDesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QtCPrdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtCPrd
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DOCFINAL_LNRow
            Get
                Return CType(Me.Rows(index),DOCFINAL_LNRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDOCFINAL_LNRow(ByVal row As DOCFINAL_LNRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDOCFINAL_LNRow( _
                    ByVal parentDOCFINAL_CBRowByFK__DOCFINAL_LN_DOCUMENTO_CB As DOCFINAL_CBRow,  _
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
                    ByVal CodWork As Integer,  _
                    ByVal Notas As String,  _
                    ByVal TpProd As String,  _
                    ByVal CaixaDp As String,  _
                    ByVal Cod_Prod_Dp As String,  _
                    ByVal CaixaTrp As String,  _
                    ByVal Cod_Prod_Trp As String,  _
                    ByVal Descricao As String,  _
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
                    ByVal Forma As String,  _
                    ByVal Pronto As Boolean,  _
                    ByVal Executing As Boolean,  _
                    ByVal Optimizado As Boolean,  _
                    ByVal Optimizado2 As Boolean,  _
                    ByVal Optimizado3 As Boolean,  _
                    ByVal Linha As Integer,  _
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
                    ByVal Taxa_Iva As Decimal,  _
                    ByVal Valor_Iva As Decimal,  _
                    ByVal Referencia As String,  _
                    ByVal Agravamentos As Boolean,  _
                    ByVal LargOpti_1 As Integer,  _
                    ByVal LargOpti_2 As Integer,  _
                    ByVal AltOpti_1 As Integer,  _
                    ByVal AltOpti_2 As Integer,  _
                    ByVal LargOpti_3 As Integer,  _
                    ByVal AltOpti_3 As Integer,  _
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
                    ByVal QtCPrd As String) As DOCFINAL_LNRow
            Dim rowDOCFINAL_LNRow As DOCFINAL_LNRow = CType(Me.NewRow,DOCFINAL_LNRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, Cod_Prod, Quantidade, Largura, Altura, VLargura, VAltura, CBarras, Area, Peso_Unit, Peso_TL, CodWork, Notas, TpProd, CaixaDp, Cod_Prod_Dp, CaixaTrp, Cod_Prod_Trp, Descricao, ArestaMM, Area_Unit, Preco_M2, Preco_Unit, Descontos, Preco_Total, Desconto_1, Desconto_2, Desconto_3, NArestasLarg, NArestasAlt, Instalacao, NPerfilAlt, NPerfilLarg, Forma, Pronto, Executing, Optimizado, Optimizado2, Optimizado3, Linha, AreaOptz, Export_GRM, Export_GT, Export_GTO, Export_OP, Export_OPNC, Export_OPM, Export_FT, Export_ORC, Export_OPMT, Export_NTD, Export_NTC, Export_VND, CodGRM, CodGT, CodGTO, CodOP, CodOPNC, CodOPM, CodFT, CodORC, CodOPMT, CodNTD, CodNTC, CodVND, Prioritario, Export_DEV, Export_ENC, Export_EMP, CodDEV, CodENC, CodEMP, QuantProduzir, ArestaMM_2, ArestaMM_3, QuantProduzido, UMedida, Valor1, Valor2, Valor3, PrecoBase, ValorCXDP, ValorCXTP, PrecoManual, Taxa_Iva, Valor_Iva, Referencia, Agravamentos, LargOpti_1, LargOpti_2, AltOpti_1, AltOpti_2, LargOpti_3, AltOpti_3, Decalado, Area_Unit_Optz, Area_Total_Optz, Peso_Unit_Optz, Peso_Total_Optz, Cod_NC, Export_NC, CodFornecedor, Export_FT_FC, CodFT_FC, Export_GRM_FC, CodGRM_FC, Export_GT_FC, CodGT_FC, Export_GTO_FC, CodGTO_FC, Export_VND_FC, CodVND_FC, MdCalc, ChMdCalc, CPrdDesc, QtCPrd}
            If (Not (parentDOCFINAL_CBRowByFK__DOCFINAL_LN_DOCUMENTO_CB) Is Nothing) Then
                columnValuesArray(1) = parentDOCFINAL_CBRowByFK__DOCFINAL_LN_DOCUMENTO_CB(0)
            End If
            rowDOCFINAL_LNRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDOCFINAL_LNRow)
            Return rowDOCFINAL_LNRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo_Auto(ByVal Codigo_Auto As Long) As DOCFINAL_LNRow
            Return CType(Me.Rows.Find(New Object() {Codigo_Auto}),DOCFINAL_LNRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DOCFINAL_LNDataTable = CType(MyBase.Clone,DOCFINAL_LNDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DOCFINAL_LNDataTable()
        End Function
        
    End Class
    
End Class
