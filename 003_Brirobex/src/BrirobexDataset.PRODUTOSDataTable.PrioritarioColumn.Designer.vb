Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PRODUTOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of PRODUTOSRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PrioritarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrioritario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Quant_Etiq_PrintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuant_Etiq_Print
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TpTemperadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTpTemperado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TipoProdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoProd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cons_SilicaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCons_Silica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ActivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnActivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CxButylKgMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCxButylKgM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CxMontagemKgMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCxMontagemKgM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CxSilicaKgMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCxSilicaKgM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DesperdicioRetCh_XColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesperdicioRetCh_X
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DesperdicioRetCh_YColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesperdicioRetCh_Y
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As PRODUTOSRow
            Get
                Return CType(Me.Rows(index),PRODUTOSRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddPRODUTOSRow(ByVal row As PRODUTOSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddPRODUTOSRow( _
                    ByVal Codigo As String,  _
                    ByVal Descricao As String,  _
                    ByVal parentCATEGORIASRowByFK__PRODUTOS__Catego__7167D3BD As CATEGORIASRow,  _
                    ByVal Tipo_Prod_1 As Boolean,  _
                    ByVal Tipo_Prod_2 As Boolean,  _
                    ByVal Tipo_Prod_3 As Boolean,  _
                    ByVal Tipo_Prod_4 As Boolean,  _
                    ByVal Tipo_Prod_5 As Boolean,  _
                    ByVal Tipo_Prod_6 As Boolean,  _
                    ByVal Peso As Double,  _
                    ByVal parentCORESRowByFK__PRODUTOS__Cor__73501C2F As CORESRow,  _
                    ByVal Espessura As Double,  _
                    ByVal Recorte_X1 As Double,  _
                    ByVal Recorte_Y1 As Double,  _
                    ByVal Recorte_X2 As Double,  _
                    ByVal Recorte_Y2 As Double,  _
                    ByVal Distancia_Min As Double,  _
                    ByVal Molatura As Double,  _
                    ByVal Transv_X As Double,  _
                    ByVal Transv_Y As Double,  _
                    ByVal Desperdicio_X As Double,  _
                    ByVal Desperdicio_Y As Double,  _
                    ByVal Rec_Aut_Form As Double,  _
                    ByVal Ang_Rec_Aut As Integer,  _
                    ByVal parentARMAZENSRowByFK__PRODUTOS__Armaze__74444068 As ARMAZENSRow,  _
                    ByVal parentCAVALETESRowByFK__PRODUTOS__Cavale__753864A1 As CAVALETESRow,  _
                    ByVal Med_X As Double,  _
                    ByVal Med_Y As Double,  _
                    ByVal Transv_XY As String,  _
                    ByVal Desperdicio As Boolean,  _
                    ByVal Notas As String,  _
                    ByVal parentUMEDIDARowByFK__PRODUTOS__UM_Com__762C88DA As UMEDIDARow,  _
                    ByVal parentUMEDIDARowByFK__PRODUTOS__UM_Ven__7720AD13 As UMEDIDARow,  _
                    ByVal parentMODO_CALCULORowByFK__PRODUTOS__ModoCalculo__7720AD13 As MODO_CALCULORow,  _
                    ByVal parentTIPOS_IVARowByFK__PRODUTOS__IVA__7814D14C As TIPOS_IVARow,  _
                    ByVal Fornecedor As Integer,  _
                    ByVal Ref_Forn As String,  _
                    ByVal Pelicula As Double,  _
                    ByVal Espessura2 As Double,  _
                    ByVal Camara As Double,  _
                    ByVal Pelicula2 As Double,  _
                    ByVal Espessura3 As Double,  _
                    ByVal Existencias As Decimal,  _
                    ByVal Existen_Dispon As Decimal,  _
                    ByVal Existen_Encom As Decimal,  _
                    ByVal Existen_Min As Decimal,  _
                    ByVal CBarras As String,  _
                    ByVal Modificado As String,  _
                    ByVal TpPeca As Boolean,  _
                    ByVal GrupoContab As Decimal,  _
                    ByVal Move_Stock As Boolean,  _
                    ByVal Prioritario As Integer,  _
                    ByVal Tipo As String,  _
                    ByVal Quant_Etiq_Print As Integer,  _
                    ByVal TpTemperado As Boolean,  _
                    ByVal TipoProd As String,  _
                    ByVal Cons_Silica As Decimal,  _
                    ByVal Activo As Boolean,  _
                    ByVal CxButylKgM As Decimal,  _
                    ByVal CxMontagemKgM As Decimal,  _
                    ByVal CxSilicaKgM As Decimal,  _
                    ByVal DesperdicioRetCh_X As Decimal,  _
                    ByVal DesperdicioRetCh_Y As Decimal) As PRODUTOSRow
            Dim rowPRODUTOSRow As PRODUTOSRow = CType(Me.NewRow,PRODUTOSRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Codigo, Descricao, Nothing, Tipo_Prod_1, Tipo_Prod_2, Tipo_Prod_3, Tipo_Prod_4, Tipo_Prod_5, Tipo_Prod_6, Peso, Nothing, Espessura, Recorte_X1, Recorte_Y1, Recorte_X2, Recorte_Y2, Distancia_Min, Molatura, Transv_X, Transv_Y, Desperdicio_X, Desperdicio_Y, Rec_Aut_Form, Ang_Rec_Aut, Nothing, Nothing, Med_X, Med_Y, Transv_XY, Desperdicio, Notas, Nothing, Nothing, Nothing, Nothing, Fornecedor, Ref_Forn, Pelicula, Espessura2, Camara, Pelicula2, Espessura3, Existencias, Existen_Dispon, Existen_Encom, Existen_Min, CBarras, Modificado, TpPeca, GrupoContab, Move_Stock, Prioritario, Tipo, Quant_Etiq_Print, TpTemperado, TipoProd, Cons_Silica, Activo, CxButylKgM, CxMontagemKgM, CxSilicaKgM, DesperdicioRetCh_X, DesperdicioRetCh_Y}
            If (Not (parentCATEGORIASRowByFK__PRODUTOS__Catego__7167D3BD) Is Nothing) Then
                columnValuesArray(3) = parentCATEGORIASRowByFK__PRODUTOS__Catego__7167D3BD(1)
            End If
            If (Not (parentCORESRowByFK__PRODUTOS__Cor__73501C2F) Is Nothing) Then
                columnValuesArray(11) = parentCORESRowByFK__PRODUTOS__Cor__73501C2F(1)
            End If
            If (Not (parentARMAZENSRowByFK__PRODUTOS__Armaze__74444068) Is Nothing) Then
                columnValuesArray(25) = parentARMAZENSRowByFK__PRODUTOS__Armaze__74444068(1)
            End If
            If (Not (parentCAVALETESRowByFK__PRODUTOS__Cavale__753864A1) Is Nothing) Then
                columnValuesArray(26) = parentCAVALETESRowByFK__PRODUTOS__Cavale__753864A1(1)
            End If
            If (Not (parentUMEDIDARowByFK__PRODUTOS__UM_Com__762C88DA) Is Nothing) Then
                columnValuesArray(32) = parentUMEDIDARowByFK__PRODUTOS__UM_Com__762C88DA(0)
            End If
            If (Not (parentUMEDIDARowByFK__PRODUTOS__UM_Ven__7720AD13) Is Nothing) Then
                columnValuesArray(33) = parentUMEDIDARowByFK__PRODUTOS__UM_Ven__7720AD13(0)
            End If
            If (Not (parentMODO_CALCULORowByFK__PRODUTOS__ModoCalculo__7720AD13) Is Nothing) Then
                columnValuesArray(34) = parentMODO_CALCULORowByFK__PRODUTOS__ModoCalculo__7720AD13(0)
            End If
            If (Not (parentTIPOS_IVARowByFK__PRODUTOS__IVA__7814D14C) Is Nothing) Then
                columnValuesArray(35) = parentTIPOS_IVARowByFK__PRODUTOS__IVA__7814D14C(0)
            End If
            rowPRODUTOSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPRODUTOSRow)
            Return rowPRODUTOSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCod_Auto(ByVal Cod_Auto As Long) As PRODUTOSRow
            Return CType(Me.Rows.Find(New Object() {Cod_Auto}),PRODUTOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PRODUTOSDataTable = CType(MyBase.Clone,PRODUTOSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PRODUTOSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCod_Auto = MyBase.Columns("Cod_Auto")
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnDescricao = MyBase.Columns("Descricao")
            Me.columnCategoria = MyBase.Columns("Categoria")
            Me.columnTipo_Prod_1 = MyBase.Columns("Tipo_Prod_1")
            Me.columnTipo_Prod_2 = MyBase.Columns("Tipo_Prod_2")
            Me.columnTipo_Prod_3 = MyBase.Columns("Tipo_Prod_3")
            Me.columnTipo_Prod_4 = MyBase.Columns("Tipo_Prod_4")
            Me.columnTipo_Prod_5 = MyBase.Columns("Tipo_Prod_5")
            Me.columnTipo_Prod_6 = MyBase.Columns("Tipo_Prod_6")
            Me.columnPeso = MyBase.Columns("Peso")
            Me.columnCor = MyBase.Columns("Cor")
            Me.columnEspessura = MyBase.Columns("Espessura")
            Me.columnRecorte_X1 = MyBase.Columns("Recorte_X1")
            Me.columnRecorte_Y1 = MyBase.Columns("Recorte_Y1")
            Me.columnRecorte_X2 = MyBase.Columns("Recorte_X2")
            Me.columnRecorte_Y2 = MyBase.Columns("Recorte_Y2")
            Me.columnDistancia_Min = MyBase.Columns("Distancia_Min")
            Me.columnMolatura = MyBase.Columns("Molatura")
            Me.columnTransv_X = MyBase.Columns("Transv_X")
            Me.columnTransv_Y = MyBase.Columns("Transv_Y")
            Me.columnDesperdicio_X = MyBase.Columns("Desperdicio_X")
            Me.columnDesperdicio_Y = MyBase.Columns("Desperdicio_Y")
            Me.columnRec_Aut_Form = MyBase.Columns("Rec_Aut_Form")
            Me.columnAng_Rec_Aut = MyBase.Columns("Ang_Rec_Aut")
            Me.columnArmazem = MyBase.Columns("Armazem")
            Me.columnCavalete = MyBase.Columns("Cavalete")
            Me.columnMed_X = MyBase.Columns("Med_X")
            Me.columnMed_Y = MyBase.Columns("Med_Y")
            Me.columnTransv_XY = MyBase.Columns("Transv_XY")
            Me.columnDesperdicio = MyBase.Columns("Desperdicio")
            Me.columnNotas = MyBase.Columns("Notas")
            Me.columnUM_Compra = MyBase.Columns("UM_Compra")
            Me.columnUM_Venda = MyBase.Columns("UM_Venda")
            Me.columnModoCalculo = MyBase.Columns("ModoCalculo")
            Me.columnIVA = MyBase.Columns("IVA")
            Me.columnFornecedor = MyBase.Columns("Fornecedor")
            Me.columnRef_Forn = MyBase.Columns("Ref_Forn")
            Me.columnPelicula = MyBase.Columns("Pelicula")
            Me.columnEspessura2 = MyBase.Columns("Espessura2")
            Me.columnCamara = MyBase.Columns("Camara")
            Me.columnPelicula2 = MyBase.Columns("Pelicula2")
            Me.columnEspessura3 = MyBase.Columns("Espessura3")
            Me.columnExistencias = MyBase.Columns("Existencias")
            Me.columnExisten_Dispon = MyBase.Columns("Existen_Dispon")
            Me.columnExisten_Encom = MyBase.Columns("Existen_Encom")
            Me.columnExisten_Min = MyBase.Columns("Existen_Min")
            Me.columnCBarras = MyBase.Columns("CBarras")
            Me.columnModificado = MyBase.Columns("Modificado")
            Me.columnTpPeca = MyBase.Columns("TpPeca")
            Me.columnGrupoContab = MyBase.Columns("GrupoContab")
            Me.columnMove_Stock = MyBase.Columns("Move_Stock")
            Me.columnPrioritario = MyBase.Columns("Prioritario")
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnQuant_Etiq_Print = MyBase.Columns("Quant_Etiq_Print")
            Me.columnTpTemperado = MyBase.Columns("TpTemperado")
            Me.columnTipoProd = MyBase.Columns("TipoProd")
            Me.columnCons_Silica = MyBase.Columns("Cons_Silica")
            Me.columnActivo = MyBase.Columns("Activo")
            Me.columnCxButylKgM = MyBase.Columns("CxButylKgM")
            Me.columnCxMontagemKgM = MyBase.Columns("CxMontagemKgM")
            Me.columnCxSilicaKgM = MyBase.Columns("CxSilicaKgM")
            Me.columnDesperdicioRetCh_X = MyBase.Columns("DesperdicioRetCh_X")
            Me.columnDesperdicioRetCh_Y = MyBase.Columns("DesperdicioRetCh_Y")
        End Sub
        
    End Class
    
End Class
