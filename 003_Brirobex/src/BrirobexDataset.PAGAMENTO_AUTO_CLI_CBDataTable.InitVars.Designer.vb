Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PAGAMENTO_AUTO_CLI_CBDataTable
        Inherits Global.System.Data.TypedTableBase(Of PAGAMENTO_AUTO_CLI_CBRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodigo_Auto = MyBase.Columns("Codigo_Auto")
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnData_Emissao = MyBase.Columns("Data_Emissao")
            Me.columnNome_Cliente = MyBase.Columns("Nome_Cliente")
            Me.columnCheque = MyBase.Columns("Cheque")
            Me.columnNum_Cheque = MyBase.Columns("Num_Cheque")
            Me.columnBanco = MyBase.Columns("Banco")
            Me.columnNumerario = MyBase.Columns("Numerario")
            Me.columnTransferencia = MyBase.Columns("Transferencia")
            Me.columnNum_Conta_Trf = MyBase.Columns("Num_Conta_Trf")
            Me.columnLetras = MyBase.Columns("Letras")
            Me.columnOPrinted = MyBase.Columns("OPrinted")
            Me.columnValor_Pagamento = MyBase.Columns("Valor_Pagamento")
            Me.columnExtenso = MyBase.Columns("Extenso")
            Me.columnDesconto = MyBase.Columns("Desconto")
            Me.columnGrandTotal = MyBase.Columns("GrandTotal")
            Me.columnDebito = MyBase.Columns("Debito")
            Me.columnENCCONTAS = MyBase.Columns("ENCCONTAS")
            Me.columnDescPercent = MyBase.Columns("DescPercent")
            Me.columnDataCheque = MyBase.Columns("DataCheque")
            Me.columnCod_Cliente = MyBase.Columns("Cod_Cliente")
            Me.columnCredito = MyBase.Columns("Credito")
            Me.columnCod_Letra = MyBase.Columns("Cod_Letra")
            Me.columnCreditoAnterior = MyBase.Columns("CreditoAnterior")
            Me.columnVAtribuido = MyBase.Columns("VAtribuido")
            Me.columnPgPConta = MyBase.Columns("PgPConta")
            Me.columnExportCont = MyBase.Columns("ExportCont")
            Me.columnDocumentos = MyBase.Columns("Documentos")
            Me.columnCriado = MyBase.Columns("Criado")
            Me.columnModificado = MyBase.Columns("Modificado")
            Me.columnNaoReconciliado = MyBase.Columns("NaoReconciliado")
            Me.columnDepositado = MyBase.Columns("Depositado")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodigo_Auto = New Global.System.Data.DataColumn("Codigo_Auto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo_Auto)
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnData_Emissao = New Global.System.Data.DataColumn("Data_Emissao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Emissao)
            Me.columnNome_Cliente = New Global.System.Data.DataColumn("Nome_Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome_Cliente)
            Me.columnCheque = New Global.System.Data.DataColumn("Cheque", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheque)
            Me.columnNum_Cheque = New Global.System.Data.DataColumn("Num_Cheque", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum_Cheque)
            Me.columnBanco = New Global.System.Data.DataColumn("Banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBanco)
            Me.columnNumerario = New Global.System.Data.DataColumn("Numerario", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumerario)
            Me.columnTransferencia = New Global.System.Data.DataColumn("Transferencia", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransferencia)
            Me.columnNum_Conta_Trf = New Global.System.Data.DataColumn("Num_Conta_Trf", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNum_Conta_Trf)
            Me.columnLetras = New Global.System.Data.DataColumn("Letras", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLetras)
            Me.columnOPrinted = New Global.System.Data.DataColumn("OPrinted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPrinted)
            Me.columnValor_Pagamento = New Global.System.Data.DataColumn("Valor_Pagamento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValor_Pagamento)
            Me.columnExtenso = New Global.System.Data.DataColumn("Extenso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtenso)
            Me.columnDesconto = New Global.System.Data.DataColumn("Desconto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto)
            Me.columnGrandTotal = New Global.System.Data.DataColumn("GrandTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrandTotal)
            Me.columnDebito = New Global.System.Data.DataColumn("Debito", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDebito)
            Me.columnENCCONTAS = New Global.System.Data.DataColumn("ENCCONTAS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENCCONTAS)
            Me.columnDescPercent = New Global.System.Data.DataColumn("DescPercent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescPercent)
            Me.columnDataCheque = New Global.System.Data.DataColumn("DataCheque", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCheque)
            Me.columnCod_Cliente = New Global.System.Data.DataColumn("Cod_Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Cliente)
            Me.columnCredito = New Global.System.Data.DataColumn("Credito", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCredito)
            Me.columnCod_Letra = New Global.System.Data.DataColumn("Cod_Letra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Letra)
            Me.columnCreditoAnterior = New Global.System.Data.DataColumn("CreditoAnterior", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditoAnterior)
            Me.columnVAtribuido = New Global.System.Data.DataColumn("VAtribuido", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVAtribuido)
            Me.columnPgPConta = New Global.System.Data.DataColumn("PgPConta", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPgPConta)
            Me.columnExportCont = New Global.System.Data.DataColumn("ExportCont", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExportCont)
            Me.columnDocumentos = New Global.System.Data.DataColumn("Documentos", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocumentos)
            Me.columnCriado = New Global.System.Data.DataColumn("Criado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriado)
            Me.columnModificado = New Global.System.Data.DataColumn("Modificado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModificado)
            Me.columnNaoReconciliado = New Global.System.Data.DataColumn("NaoReconciliado", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaoReconciliado)
            Me.columnDepositado = New Global.System.Data.DataColumn("Depositado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepositado)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo_Auto}, true))
            Me.columnCodigo_Auto.AutoIncrement = true
            Me.columnCodigo_Auto.AutoIncrementSeed = -1
            Me.columnCodigo_Auto.AutoIncrementStep = -1
            Me.columnCodigo_Auto.AllowDBNull = false
            Me.columnCodigo_Auto.ReadOnly = true
            Me.columnCodigo_Auto.Unique = true
            Me.columnCodigo.MaxLength = 20
            Me.columnNome_Cliente.MaxLength = 100
            Me.columnCheque.DefaultValue = false
            Me.columnNum_Cheque.MaxLength = 50
            Me.columnBanco.MaxLength = 100
            Me.columnNumerario.DefaultValue = true
            Me.columnTransferencia.DefaultValue = false
            Me.columnNum_Conta_Trf.MaxLength = 50
            Me.columnLetras.DefaultValue = false
            Me.columnExtenso.MaxLength = 160
            Me.columnDesconto.DefaultValue = CType(0,Decimal)
            Me.columnGrandTotal.DefaultValue = CType(0,Decimal)
            Me.columnDebito.DefaultValue = false
            Me.columnENCCONTAS.DefaultValue = false
            Me.columnDescPercent.DefaultValue = false
            Me.columnCod_Cliente.MaxLength = 10
            Me.columnCredito.DefaultValue = CType(0,Decimal)
            Me.columnCod_Letra.DefaultValue = ""
            Me.columnCod_Letra.MaxLength = 100
            Me.columnCreditoAnterior.DefaultValue = CType(0,Decimal)
            Me.columnVAtribuido.DefaultValue = CType(0,Decimal)
            Me.columnPgPConta.DefaultValue = false
            Me.columnExportCont.DefaultValue = false
            Me.columnDocumentos.MaxLength = 1500
            Me.columnCriado.MaxLength = 100
            Me.columnModificado.MaxLength = 100
            Me.columnNaoReconciliado.DefaultValue = CType(0,Decimal)
            Me.columnDepositado.DefaultValue = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewPAGAMENTO_AUTO_CLI_CBRow() As PAGAMENTO_AUTO_CLI_CBRow
            Return CType(Me.NewRow,PAGAMENTO_AUTO_CLI_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PAGAMENTO_AUTO_CLI_CBRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PAGAMENTO_AUTO_CLI_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PAGAMENTO_AUTO_CLI_CBRowChanged(Me, New PAGAMENTO_AUTO_CLI_CBRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_CLI_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PAGAMENTO_AUTO_CLI_CBRowChanging(Me, New PAGAMENTO_AUTO_CLI_CBRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_CLI_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PAGAMENTO_AUTO_CLI_CBRowDeleted(Me, New PAGAMENTO_AUTO_CLI_CBRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_CLI_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PAGAMENTO_AUTO_CLI_CBRowDeleting(Me, New PAGAMENTO_AUTO_CLI_CBRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_CLI_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovePAGAMENTO_AUTO_CLI_CBRow(ByVal row As PAGAMENTO_AUTO_CLI_CBRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As BrirobexDataset = New BrirobexDataset
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PAGAMENTO_AUTO_CLI_CBDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class PAGAMENTO_AUTO_CLI_LNDataTable
        Inherits Global.System.Data.TypedTableBase(Of PAGAMENTO_AUTO_CLI_LNRow)
        
        Private columnCodigo_Auto As Global.System.Data.DataColumn
        
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnCod_Recibo As Global.System.Data.DataColumn
        
        Private columnValor_Recibo As Global.System.Data.DataColumn
        
        Private columnData_Pagamento As Global.System.Data.DataColumn
        
        Private columnVDesconto As Global.System.Data.DataColumn
        
        Private columnVPago As Global.System.Data.DataColumn
        
        Private columnVPendente As Global.System.Data.DataColumn
        
        Private columnVRemanescente As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PAGAMENTO_AUTO_CLI_LN"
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
        Public ReadOnly Property Cod_ReciboColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Recibo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Valor_ReciboColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValor_Recibo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_PagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Pagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VDescontoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVDesconto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VPendenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVPendente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property VRemanescenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVRemanescente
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PAGAMENTO_AUTO_CLI_LNRow
            Get
                Return CType(Me.Rows(index),PAGAMENTO_AUTO_CLI_LNRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PAGAMENTO_AUTO_CLI_LNRowChanging As PAGAMENTO_AUTO_CLI_LNRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PAGAMENTO_AUTO_CLI_LNRowChanged As PAGAMENTO_AUTO_CLI_LNRowChangeEventHandler
        
    End Class
    
End Class
