Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CAPACIDADES_PRODDataTable
        Inherits Global.System.Data.TypedTableBase(Of CAPACIDADES_PRODRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event CAPACIDADES_PRODRowDeleted As CAPACIDADES_PRODRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddCAPACIDADES_PRODRow(ByVal row As CAPACIDADES_PRODRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddCAPACIDADES_PRODRow(ByVal C_Vidro_Simp As Integer, ByVal C_Vidro_Dup As Integer, ByVal C_Tempera As Integer, ByVal Usar_m2 As Boolean, ByVal Usar_Un As Boolean, ByVal C_Vidro_Simp_Un As Integer, ByVal C_Vidro_Dup_Un As Integer) As CAPACIDADES_PRODRow
            Dim rowCAPACIDADES_PRODRow As CAPACIDADES_PRODRow = CType(Me.NewRow,CAPACIDADES_PRODRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, C_Vidro_Simp, C_Vidro_Dup, C_Tempera, Usar_m2, Usar_Un, C_Vidro_Simp_Un, C_Vidro_Dup_Un}
            rowCAPACIDADES_PRODRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCAPACIDADES_PRODRow)
            Return rowCAPACIDADES_PRODRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByID(ByVal ID As Integer) As CAPACIDADES_PRODRow
            Return CType(Me.Rows.Find(New Object() {ID}),CAPACIDADES_PRODRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CAPACIDADES_PRODDataTable = CType(MyBase.Clone,CAPACIDADES_PRODDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CAPACIDADES_PRODDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnC_Vidro_Simp = MyBase.Columns("C_Vidro_Simp")
            Me.columnC_Vidro_Dup = MyBase.Columns("C_Vidro_Dup")
            Me.columnC_Tempera = MyBase.Columns("C_Tempera")
            Me.columnUsar_m2 = MyBase.Columns("Usar_m2")
            Me.columnUsar_Un = MyBase.Columns("Usar_Un")
            Me.columnC_Vidro_Simp_Un = MyBase.Columns("C_Vidro_Simp_Un")
            Me.columnC_Vidro_Dup_Un = MyBase.Columns("C_Vidro_Dup_Un")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnC_Vidro_Simp = New Global.System.Data.DataColumn("C_Vidro_Simp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Vidro_Simp)
            Me.columnC_Vidro_Dup = New Global.System.Data.DataColumn("C_Vidro_Dup", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Vidro_Dup)
            Me.columnC_Tempera = New Global.System.Data.DataColumn("C_Tempera", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Tempera)
            Me.columnUsar_m2 = New Global.System.Data.DataColumn("Usar_m2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsar_m2)
            Me.columnUsar_Un = New Global.System.Data.DataColumn("Usar_Un", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsar_Un)
            Me.columnC_Vidro_Simp_Un = New Global.System.Data.DataColumn("C_Vidro_Simp_Un", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Vidro_Simp_Un)
            Me.columnC_Vidro_Dup_Un = New Global.System.Data.DataColumn("C_Vidro_Dup_Un", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Vidro_Dup_Un)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewCAPACIDADES_PRODRow() As CAPACIDADES_PRODRow
            Return CType(Me.NewRow,CAPACIDADES_PRODRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CAPACIDADES_PRODRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CAPACIDADES_PRODRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CAPACIDADES_PRODRowChangedEvent) Is Nothing) Then
                RaiseEvent CAPACIDADES_PRODRowChanged(Me, New CAPACIDADES_PRODRowChangeEvent(CType(e.Row,CAPACIDADES_PRODRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CAPACIDADES_PRODRowChangingEvent) Is Nothing) Then
                RaiseEvent CAPACIDADES_PRODRowChanging(Me, New CAPACIDADES_PRODRowChangeEvent(CType(e.Row,CAPACIDADES_PRODRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CAPACIDADES_PRODRowDeletedEvent) Is Nothing) Then
                RaiseEvent CAPACIDADES_PRODRowDeleted(Me, New CAPACIDADES_PRODRowChangeEvent(CType(e.Row,CAPACIDADES_PRODRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CAPACIDADES_PRODRowDeletingEvent) Is Nothing) Then
                RaiseEvent CAPACIDADES_PRODRowDeleting(Me, New CAPACIDADES_PRODRowChangeEvent(CType(e.Row,CAPACIDADES_PRODRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveCAPACIDADES_PRODRow(ByVal row As CAPACIDADES_PRODRow)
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
            attribute2.FixedValue = "CAPACIDADES_PRODDataTable"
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
    Partial Public Class CONFIGURACOESDataTable
        Inherits Global.System.Data.TypedTableBase(Of CONFIGURACOESRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnUsar_Planning As Global.System.Data.DataColumn
        
        Private columnUsar_Agravamentos As Global.System.Data.DataColumn
        
        Private columnAgrDimensionaisMin As Global.System.Data.DataColumn
        
        Private columnIns_Abrev_Docs As Global.System.Data.DataColumn
        
        Private columnIns_Ano_Docs As Global.System.Data.DataColumn
        
        Private columnVar_Peso_Vidro As Global.System.Data.DataColumn
        
        Private columnVd_Duplo_Preco_Base As Global.System.Data.DataColumn
        
        Private columnAllowZcut As Global.System.Data.DataColumn
        
        Private columnForca_Vertical As Global.System.Data.DataColumn
        
        Private columnMostra_Medidas As Global.System.Data.DataColumn
        
        Private columnMostra_Posicao As Global.System.Data.DataColumn
        
        Private columnMostra_OP As Global.System.Data.DataColumn
        
        Private columnMaquina_Esquerda As Global.System.Data.DataColumn
        
        Private columnForca_Horizontal As Global.System.Data.DataColumn
        
        Private columnHorizontal_Vertical As Global.System.Data.DataColumn
        
        Private columnMaquina_Direita As Global.System.Data.DataColumn
        
        Private columnForca_Tamanho As Global.System.Data.DataColumn
        
        Private columnAgrEnergetico As Global.System.Data.DataColumn
        
        Private columnMostra_Numeracao As Global.System.Data.DataColumn
        
        Private columnVd_Duplo_Base As Global.System.Data.DataColumn
        
        Private columnCaixa_base As Global.System.Data.DataColumn
        
        Private columnLocReports As Global.System.Data.DataColumn
        
        Private columnLocReportsExpress As Global.System.Data.DataColumn
        
        Private columnVd_Triplo_Base As Global.System.Data.DataColumn
        
        Private columnCaixa_Trp_Base As Global.System.Data.DataColumn
        
        Private columnVd_Trp_Preco_Base As Global.System.Data.DataColumn
        
        Private columnArtigoLivre As Global.System.Data.DataColumn
        
        Private columnLigarContabilidade As Global.System.Data.DataColumn
        
        Private columnAreaVSmin As Global.System.Data.DataColumn
        
        Private columnAreaVTmin As Global.System.Data.DataColumn
        
        Private columnExportCurso As Global.System.Data.DataColumn
        
        Private columnActualiza_Automatico As Global.System.Data.DataColumn
        
        Private columnBuildID As Global.System.Data.DataColumn
        
        Private columnPasta_Actual As Global.System.Data.DataColumn
        
        Private columndta As Global.System.Data.DataColumn
        
        Private columndtv As Global.System.Data.DataColumn
        
        Private columndti As Global.System.Data.DataColumn
        
        Private columnDesbloquear As Global.System.Data.DataColumn
        
        Private columnDesbloqueiaCurso As Global.System.Data.DataColumn
        
        Private columnContabilidade As Global.System.Data.DataColumn
        
        Private columnContPath As Global.System.Data.DataColumn
        
        Private columnControla_Stock_Compra As Global.System.Data.DataColumn
        
        Private columnSDLotes As Global.System.Data.DataColumn
        
        Private columnPrintDocSeccao As Global.System.Data.DataColumn
        
        Private columnPCorte As Global.System.Data.DataColumn
        
        Private columnPDuplo As Global.System.Data.DataColumn
        
        Private columnPTempera As Global.System.Data.DataColumn
        
        Private columnVID As Global.System.Data.DataColumn
        
        Private columnstrInforap As Global.System.Data.DataColumn
        
        Private columnGravaCurso As Global.System.Data.DataColumn
        
        Private columnIIO As Global.System.Data.DataColumn
        
        Private columnArredondaCm As Global.System.Data.DataColumn
        
        Private columnTConhece As Global.System.Data.DataColumn
        
        Private columnMinTemperado As Global.System.Data.DataColumn
        
        Private columnAgrAMVS As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVS As Global.System.Data.DataColumn
        
        Private columnAgrAMVD As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVD As Global.System.Data.DataColumn
        
        Private columnAgrAMVT As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVT As Global.System.Data.DataColumn
        
        Private columnAgrAMVTMP As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVTMP As Global.System.Data.DataColumn
        
        Private columnAgravaWorks As Global.System.Data.DataColumn
        
        Private columnDescontosTotais As Global.System.Data.DataColumn
        
        Private columnAgravaAcum As Global.System.Data.DataColumn
        
        Private columnArredondaCmWorks As Global.System.Data.DataColumn
        
        Private columnGravaLinhaCurso As Global.System.Data.DataColumn
        
        Private columnDescontosTProd As Global.System.Data.DataColumn
        
        Private columnPrintOpt As Global.System.Data.DataColumn
        
        Private columnPdfPrinter As Global.System.Data.DataColumn
        
        Private columnCreditPass As Global.System.Data.DataColumn
        
        Private columnDesbloqueiaCliente As Global.System.Data.DataColumn
        
        Private columnAreaMinPrecoBase As Global.System.Data.DataColumn
        
        Private columnBloqCliAutoLmCredito As Global.System.Data.DataColumn
        
        Private columnPassConfs As Global.System.Data.DataColumn
        
        Private columnPassEditDoc As Global.System.Data.DataColumn
        
        Private columnCorta_Vidros_Extra As Global.System.Data.DataColumn
        
        Private columnUsar_Lote_Interno As Global.System.Data.DataColumn
        
        Private columnPercent_Extra As Global.System.Data.DataColumn
        
        Private columnPBackup As Global.System.Data.DataColumn
        
        Private columnPBackupLocal As Global.System.Data.DataColumn
        
        Private columnPPO As Global.System.Data.DataColumn
        
        Private columnFS_Paga As Global.System.Data.DataColumn
        
        Private columnCGuiasWBS As Global.System.Data.DataColumn
        
        Private columnSubUserAT As Global.System.Data.DataColumn
        
        Private columnSubUserATpwd As Global.System.Data.DataColumn
        
        Private columnpwdCertPFX As Global.System.Data.DataColumn
        
        Private columnCGuias_ON As Global.System.Data.DataColumn
        
        Private columnServerAT As Global.System.Data.DataColumn
        
        Private columnCntDm As Global.System.Data.DataColumn
        
        Private columnQtdActualTotal As Global.System.Data.DataColumn
        
        Private columnMarcarFimPedido As Global.System.Data.DataColumn
        
        Private columnSimbMoeda As Global.System.Data.DataColumn
        
        Private columnReStockAuto As Global.System.Data.DataColumn
        
        Private columnDescStockAuto As Global.System.Data.DataColumn
        
        Private columnDesconto_Topos_RT As Global.System.Data.DataColumn
        
        Private columnDesconto_Topos_INC As Global.System.Data.DataColumn
        
        Private columnEntidade As Global.System.Data.DataColumn
        
        Private columnSubEntidade As Global.System.Data.DataColumn
        
        Private columnGerar_Ref_MB As Global.System.Data.DataColumn
        
        Private columnFactura_Multiplos As Global.System.Data.DataColumn
        
        Private columnMultiplo_Simples As Global.System.Data.DataColumn
        
        Private columnMultiplo_Duplo As Global.System.Data.DataColumn
        
        Private columnMultiplo_Triplo As Global.System.Data.DataColumn
        
        Private columnMultiplo_Temperado As Global.System.Data.DataColumn
        
        Private columnMultiplo_Impresso As Global.System.Data.DataColumn
        
        Private columnAreaVImin As Global.System.Data.DataColumn
        
        Private columnAgrAMVI As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVI As Global.System.Data.DataColumn
        
        Private columnAreaVLmin As Global.System.Data.DataColumn
        
        Private columnAgrAMVL As Global.System.Data.DataColumn
        
        Private columnLimAgrAMVL As Global.System.Data.DataColumn
        
        Private columnMultiplo_Laminado As Global.System.Data.DataColumn
        
        Private columnDesconta_Topos_Perfil As Global.System.Data.DataColumn
        
        Private columnSMTP As Global.System.Data.DataColumn
        
        Private columnFROMEMAIL As Global.System.Data.DataColumn
        
        Private columnUSERNAME As Global.System.Data.DataColumn
        
        Private columnUSERPASS As Global.System.Data.DataColumn
        
        Private columnEMAILNOTIFICAR As Global.System.Data.DataColumn
        
        Private columnNotificaChequesDepositar As Global.System.Data.DataColumn
        
        Private columnNotificaChequesDescontar As Global.System.Data.DataColumn
        
        Private columnNotificaLetrasVencer As Global.System.Data.DataColumn
        
        Private columnNotificaLetrasReformar As Global.System.Data.DataColumn
        
        Private columnDataNotificacaoChequesDep As Global.System.Data.DataColumn
        
        Private columnDataNotificacaoChequesDesc As Global.System.Data.DataColumn
        
        Private columnDataNotificacaoLetrasVen As Global.System.Data.DataColumn
        
        Private columnDataNotificacaoLetrasRef As Global.System.Data.DataColumn
        
        Private columnMoedaSec As Global.System.Data.DataColumn
        
        Private columnChapaStockOrcamentos As Global.System.Data.DataColumn
        
        Private columnStockFIFO As Global.System.Data.DataColumn
        
        Private columnStockLIFO As Global.System.Data.DataColumn
        
        Private columnUsar_Lote_Interno_Pecas As Global.System.Data.DataColumn
        
        Private columnDesconta_Cons_VDuplo As Global.System.Data.DataColumn
        
        Private columnActualiza_Cambio_Auto As Global.System.Data.DataColumn
        
        Private columnVendedor_Default As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CONFIGURACOES"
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
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Usar_PlanningColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsar_Planning
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Usar_AgravamentosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsar_Agravamentos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AgrDimensionaisMinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgrDimensionaisMin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ins_Abrev_DocsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIns_Abrev_Docs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ins_Ano_DocsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIns_Ano_Docs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Var_Peso_VidroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVar_Peso_Vidro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Vd_Duplo_Preco_BaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVd_Duplo_Preco_Base
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AllowZcutColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllowZcut
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Forca_VerticalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForca_Vertical
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Mostra_MedidasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMostra_Medidas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Mostra_PosicaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMostra_Posicao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Mostra_OPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMostra_OP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Maquina_EsquerdaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaquina_Esquerda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Forca_HorizontalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForca_Horizontal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Horizontal_VerticalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHorizontal_Vertical
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Maquina_DireitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaquina_Direita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Forca_TamanhoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForca_Tamanho
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property AgrEnergeticoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgrEnergetico
            End Get
        End Property
        
    End Class
    
End Class
