Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DOCUMENTO_CBDataTable
        Inherits Global.System.Data.TypedTableBase(Of DOCUMENTO_CBRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDOCUMENTO_CBRow() As DOCUMENTO_CBRow
            Return CType(Me.NewRow,DOCUMENTO_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DOCUMENTO_CBRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DOCUMENTO_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DOCUMENTO_CBRowChangedEvent) Is Nothing) Then
                RaiseEvent DOCUMENTO_CBRowChanged(Me, New DOCUMENTO_CBRowChangeEvent(CType(e.Row,DOCUMENTO_CBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DOCUMENTO_CBRowChangingEvent) Is Nothing) Then
                RaiseEvent DOCUMENTO_CBRowChanging(Me, New DOCUMENTO_CBRowChangeEvent(CType(e.Row,DOCUMENTO_CBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DOCUMENTO_CBRowDeletedEvent) Is Nothing) Then
                RaiseEvent DOCUMENTO_CBRowDeleted(Me, New DOCUMENTO_CBRowChangeEvent(CType(e.Row,DOCUMENTO_CBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DOCUMENTO_CBRowDeletingEvent) Is Nothing) Then
                RaiseEvent DOCUMENTO_CBRowDeleting(Me, New DOCUMENTO_CBRowChangeEvent(CType(e.Row,DOCUMENTO_CBRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDOCUMENTO_CBRow(ByVal row As DOCUMENTO_CBRow)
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
            attribute2.FixedValue = "DOCUMENTO_CBDataTable"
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DOCUMENTO_LNDataTable
        Inherits Global.System.Data.TypedTableBase(Of DOCUMENTO_LNRow)
        
        Private columnCodigo_Auto As Global.System.Data.DataColumn
        
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnCod_Prod As Global.System.Data.DataColumn
        
        Private columnQuantidade As Global.System.Data.DataColumn
        
        Private columnLargura As Global.System.Data.DataColumn
        
        Private columnAltura As Global.System.Data.DataColumn
        
        Private columnVLargura As Global.System.Data.DataColumn
        
        Private columnVAltura As Global.System.Data.DataColumn
        
        Private columnCBarras As Global.System.Data.DataColumn
        
        Private columnArea As Global.System.Data.DataColumn
        
        Private columnPeso_Unit As Global.System.Data.DataColumn
        
        Private columnPeso_TL As Global.System.Data.DataColumn
        
        Private columnCodWork As Global.System.Data.DataColumn
        
        Private columnNotas As Global.System.Data.DataColumn
        
        Private columnTpProd As Global.System.Data.DataColumn
        
        Private columnCaixaDp As Global.System.Data.DataColumn
        
        Private columnCod_Prod_Dp As Global.System.Data.DataColumn
        
        Private columnCaixaTrp As Global.System.Data.DataColumn
        
        Private columnCod_Prod_Trp As Global.System.Data.DataColumn
        
        Private columnArestaMM As Global.System.Data.DataColumn
        
        Private columnArea_Unit As Global.System.Data.DataColumn
        
        Private columnPreco_M2 As Global.System.Data.DataColumn
        
        Private columnPreco_Unit As Global.System.Data.DataColumn
        
        Private columnDescontos As Global.System.Data.DataColumn
        
        Private columnPreco_Total As Global.System.Data.DataColumn
        
        Private columnDesconto_1 As Global.System.Data.DataColumn
        
        Private columnDesconto_2 As Global.System.Data.DataColumn
        
        Private columnDesconto_3 As Global.System.Data.DataColumn
        
        Private columnNArestasLarg As Global.System.Data.DataColumn
        
        Private columnNArestasAlt As Global.System.Data.DataColumn
        
        Private columnInstalacao As Global.System.Data.DataColumn
        
        Private columnNPerfilAlt As Global.System.Data.DataColumn
        
        Private columnNPerfilLarg As Global.System.Data.DataColumn
        
        Private columnPronto As Global.System.Data.DataColumn
        
        Private columnExecuting As Global.System.Data.DataColumn
        
        Private columnForma As Global.System.Data.DataColumn
        
        Private columnOptimizado As Global.System.Data.DataColumn
        
        Private columnLinha As Global.System.Data.DataColumn
        
        Private columnOptimizado2 As Global.System.Data.DataColumn
        
        Private columnOptimizado3 As Global.System.Data.DataColumn
        
        Private columnAreaOptz As Global.System.Data.DataColumn
        
        Private columnExport_GRM As Global.System.Data.DataColumn
        
        Private columnExport_GT As Global.System.Data.DataColumn
        
        Private columnExport_GTO As Global.System.Data.DataColumn
        
        Private columnExport_OP As Global.System.Data.DataColumn
        
        Private columnExport_OPNC As Global.System.Data.DataColumn
        
        Private columnExport_OPM As Global.System.Data.DataColumn
        
        Private columnExport_FT As Global.System.Data.DataColumn
        
        Private columnExport_ORC As Global.System.Data.DataColumn
        
        Private columnExport_OPMT As Global.System.Data.DataColumn
        
        Private columnExport_NTD As Global.System.Data.DataColumn
        
        Private columnExport_NTC As Global.System.Data.DataColumn
        
        Private columnExport_VND As Global.System.Data.DataColumn
        
        Private columnCodGRM As Global.System.Data.DataColumn
        
        Private columnCodGT As Global.System.Data.DataColumn
        
        Private columnCodGTO As Global.System.Data.DataColumn
        
        Private columnCodOP As Global.System.Data.DataColumn
        
        Private columnCodOPNC As Global.System.Data.DataColumn
        
        Private columnCodOPM As Global.System.Data.DataColumn
        
        Private columnCodFT As Global.System.Data.DataColumn
        
        Private columnCodORC As Global.System.Data.DataColumn
        
        Private columnCodOPMT As Global.System.Data.DataColumn
        
        Private columnCodNTD As Global.System.Data.DataColumn
        
        Private columnCodNTC As Global.System.Data.DataColumn
        
        Private columnCodVND As Global.System.Data.DataColumn
        
        Private columnPrioritario As Global.System.Data.DataColumn
        
        Private columnExport_DEV As Global.System.Data.DataColumn
        
        Private columnExport_ENC As Global.System.Data.DataColumn
        
        Private columnExport_EMP As Global.System.Data.DataColumn
        
        Private columnCodDEV As Global.System.Data.DataColumn
        
        Private columnCodENC As Global.System.Data.DataColumn
        
        Private columnCodEMP As Global.System.Data.DataColumn
        
        Private columnQuantProduzir As Global.System.Data.DataColumn
        
        Private columnArestaMM_2 As Global.System.Data.DataColumn
        
        Private columnArestaMM_3 As Global.System.Data.DataColumn
        
        Private columnQuantProduzido As Global.System.Data.DataColumn
        
        Private columnUMedida As Global.System.Data.DataColumn
        
        Private columnValor1 As Global.System.Data.DataColumn
        
        Private columnValor2 As Global.System.Data.DataColumn
        
        Private columnValor3 As Global.System.Data.DataColumn
        
        Private columnPrecoBase As Global.System.Data.DataColumn
        
        Private columnValorCXDP As Global.System.Data.DataColumn
        
        Private columnValorCXTP As Global.System.Data.DataColumn
        
        Private columnPrecoManual As Global.System.Data.DataColumn
        
        Private columnDescricao As Global.System.Data.DataColumn
        
        Private columnTaxa_Iva As Global.System.Data.DataColumn
        
        Private columnValor_Iva As Global.System.Data.DataColumn
        
        Private columnReferencia As Global.System.Data.DataColumn
        
        Private columnLargOpti_1 As Global.System.Data.DataColumn
        
        Private columnAltOpti_1 As Global.System.Data.DataColumn
        
        Private columnLargOpti_2 As Global.System.Data.DataColumn
        
        Private columnAltOpti_2 As Global.System.Data.DataColumn
        
        Private columnLargOpti_3 As Global.System.Data.DataColumn
        
        Private columnAltOpti_3 As Global.System.Data.DataColumn
        
        Private columnAgravamentos As Global.System.Data.DataColumn
        
        Private columnDecalado As Global.System.Data.DataColumn
        
        Private columnArea_Unit_Optz As Global.System.Data.DataColumn
        
        Private columnArea_Total_Optz As Global.System.Data.DataColumn
        
        Private columnPeso_Unit_Optz As Global.System.Data.DataColumn
        
        Private columnPeso_Total_Optz As Global.System.Data.DataColumn
        
        Private columnCod_NC As Global.System.Data.DataColumn
        
        Private columnExport_NC As Global.System.Data.DataColumn
        
        Private columnCodFornecedor As Global.System.Data.DataColumn
        
        Private columnExport_FT_FC As Global.System.Data.DataColumn
        
        Private columnCodFT_FC As Global.System.Data.DataColumn
        
        Private columnExport_GRM_FC As Global.System.Data.DataColumn
        
        Private columnCodGRM_FC As Global.System.Data.DataColumn
        
        Private columnExport_GT_FC As Global.System.Data.DataColumn
        
        Private columnCodGT_FC As Global.System.Data.DataColumn
        
        Private columnExport_GTO_FC As Global.System.Data.DataColumn
        
        Private columnCodGTO_FC As Global.System.Data.DataColumn
        
        Private columnExport_VND_FC As Global.System.Data.DataColumn
        
        Private columnCodVND_FC As Global.System.Data.DataColumn
        
        Private columnMdCalc As Global.System.Data.DataColumn
        
        Private columnChMdCalc As Global.System.Data.DataColumn
        
        Private columnCPrdDesc As Global.System.Data.DataColumn
        
        Private columnQtCPrd As Global.System.Data.DataColumn
        
        Private columnQuant_Seguranca As Global.System.Data.DataColumn
        
        Private columnRIsencao As Global.System.Data.DataColumn
        
        Private columnOrig_Retalhos As Global.System.Data.DataColumn
        
        Private columnVChapa As Global.System.Data.DataColumn
        
        Private columnCod_Lote As Global.System.Data.DataColumn
        
        Private columnCtrCustos As Global.System.Data.DataColumn
        
        Private columnBLOQUEIA_EXPORTACOES As Global.System.Data.DataColumn
        
        Private columnCodigoExternoClienteCbId As Global.System.Data.DataColumn
        
        Private columnCodigoExternoClienteCbCode As Global.System.Data.DataColumn
        
        Private columnGroupedExternalCodeHeaderId As Global.System.Data.DataColumn
        
        Private columnGroupedExternalCodeHeaderCode As Global.System.Data.DataColumn
        
        Private columnGroupedExternalCodeHeaderQuantity As Global.System.Data.DataColumn
        
        Private columnLineOrder As Global.System.Data.DataColumn
        
        Private columnUniqueProductID As Global.System.Data.DataColumn
        
        Private columnUniqueProductCode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DOCUMENTO_LN"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Codigo_AutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo_Auto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodigoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_ProdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Prod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property QuantidadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantidade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LarguraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLargura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AlturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VLarguraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVLargura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VAlturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVAltura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CBarrasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCBarras
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AreaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Peso_UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeso_Unit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Peso_TLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPeso_TL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CodWorkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodWork
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NotasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TpProdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTpProd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CaixaDpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaixaDp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_Prod_DpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Prod_Dp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CaixaTrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaixaTrp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_Prod_TrpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Prod_Trp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ArestaMMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArestaMM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Area_UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnArea_Unit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Preco_M2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreco_M2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Preco_UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreco_Unit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescontosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescontos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Preco_TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreco_Total
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Desconto_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesconto_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Desconto_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesconto_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Desconto_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesconto_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NArestasLargColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNArestasLarg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NArestasAltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNArestasAlt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property InstalacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInstalacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NPerfilAltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPerfilAlt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NPerfilLargColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPerfilLarg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ProntoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPronto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ExecutingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExecuting
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FormaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property OptimizadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOptimizado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LinhaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLinha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Optimizado2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOptimizado2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Optimizado3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOptimizado3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AreaOptzColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaOptz
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_GRMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_GRM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_GTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_GT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_GTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_GTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_OPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_OP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Export_OPNCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExport_OPNC
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCUMENTO_LNRowChanging As DOCUMENTO_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCUMENTO_LNRowChanged As DOCUMENTO_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCUMENTO_LNRowDeleting As DOCUMENTO_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DOCUMENTO_LNRowDeleted As DOCUMENTO_LNRowChangeEventHandler
        
    End Class
    
End Class
