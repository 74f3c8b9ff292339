Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PAGAMENTO_AUTO_FORN_CBDataTable
        Inherits Global.System.Data.TypedTableBase(Of PAGAMENTO_AUTO_FORN_CBRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NaoReconciliadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaoReconciliado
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PAGAMENTO_AUTO_FORN_CBRow
            Get
                Return CType(Me.Rows(index),PAGAMENTO_AUTO_FORN_CBRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PAGAMENTO_AUTO_FORN_CBRowChanging As PAGAMENTO_AUTO_FORN_CBRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PAGAMENTO_AUTO_FORN_CBRowChanged As PAGAMENTO_AUTO_FORN_CBRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PAGAMENTO_AUTO_FORN_CBRowDeleting As PAGAMENTO_AUTO_FORN_CBRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event PAGAMENTO_AUTO_FORN_CBRowDeleted As PAGAMENTO_AUTO_FORN_CBRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddPAGAMENTO_AUTO_FORN_CBRow(ByVal row As PAGAMENTO_AUTO_FORN_CBRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddPAGAMENTO_AUTO_FORN_CBRow( _
                    ByVal Codigo As String,  _
                    ByVal Data_Emissao As Date,  _
                    ByVal Nome_Fornecedor As String,  _
                    ByVal Cheque As Boolean,  _
                    ByVal Num_Cheque As String,  _
                    ByVal Banco As String,  _
                    ByVal Numerario As Boolean,  _
                    ByVal Transferencia As Boolean,  _
                    ByVal Num_Conta_Trf As String,  _
                    ByVal Letras As Boolean,  _
                    ByVal OPrinted As Boolean,  _
                    ByVal Valor_Pagamento As Decimal,  _
                    ByVal Extenso As String,  _
                    ByVal Desconto As Decimal,  _
                    ByVal GrandTotal As Decimal,  _
                    ByVal Debito As Boolean,  _
                    ByVal ENCCONTAS As Boolean,  _
                    ByVal DescPercent As Boolean,  _
                    ByVal DataCheque As Date,  _
                    ByVal Cod_Fornecedor As String,  _
                    ByVal Credito As Decimal,  _
                    ByVal Cod_Letra As String,  _
                    ByVal CreditoAnterior As Decimal,  _
                    ByVal VAtribuido As Decimal,  _
                    ByVal PgPConta As Boolean,  _
                    ByVal ExportCont As Boolean,  _
                    ByVal Documentos As String,  _
                    ByVal Criado As String,  _
                    ByVal Modificado As String,  _
                    ByVal NaoReconciliado As Decimal) As PAGAMENTO_AUTO_FORN_CBRow
            Dim rowPAGAMENTO_AUTO_FORN_CBRow As PAGAMENTO_AUTO_FORN_CBRow = CType(Me.NewRow,PAGAMENTO_AUTO_FORN_CBRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Codigo, Data_Emissao, Nome_Fornecedor, Cheque, Num_Cheque, Banco, Numerario, Transferencia, Num_Conta_Trf, Letras, OPrinted, Valor_Pagamento, Extenso, Desconto, GrandTotal, Debito, ENCCONTAS, DescPercent, DataCheque, Cod_Fornecedor, Credito, Cod_Letra, CreditoAnterior, VAtribuido, PgPConta, ExportCont, Documentos, Criado, Modificado, NaoReconciliado}
            rowPAGAMENTO_AUTO_FORN_CBRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPAGAMENTO_AUTO_FORN_CBRow)
            Return rowPAGAMENTO_AUTO_FORN_CBRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo_Auto(ByVal Codigo_Auto As Long) As PAGAMENTO_AUTO_FORN_CBRow
            Return CType(Me.Rows.Find(New Object() {Codigo_Auto}),PAGAMENTO_AUTO_FORN_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PAGAMENTO_AUTO_FORN_CBDataTable = CType(MyBase.Clone,PAGAMENTO_AUTO_FORN_CBDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PAGAMENTO_AUTO_FORN_CBDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodigo_Auto = MyBase.Columns("Codigo_Auto")
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnData_Emissao = MyBase.Columns("Data_Emissao")
            Me.columnNome_Fornecedor = MyBase.Columns("Nome_Fornecedor")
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
            Me.columnCod_Fornecedor = MyBase.Columns("Cod_Fornecedor")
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
            Me.columnNome_Fornecedor = New Global.System.Data.DataColumn("Nome_Fornecedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome_Fornecedor)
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
            Me.columnCod_Fornecedor = New Global.System.Data.DataColumn("Cod_Fornecedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Fornecedor)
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo_Auto}, true))
            Me.columnCodigo_Auto.AutoIncrement = true
            Me.columnCodigo_Auto.AutoIncrementSeed = -1
            Me.columnCodigo_Auto.AutoIncrementStep = -1
            Me.columnCodigo_Auto.AllowDBNull = false
            Me.columnCodigo_Auto.ReadOnly = true
            Me.columnCodigo_Auto.Unique = true
            Me.columnCodigo.MaxLength = 20
            Me.columnNome_Fornecedor.MaxLength = 100
            Me.columnCheque.DefaultValue = CType(false,Boolean)
            Me.columnNum_Cheque.MaxLength = 50
            Me.columnBanco.MaxLength = 100
            Me.columnNumerario.DefaultValue = CType(true,Boolean)
            Me.columnTransferencia.DefaultValue = CType(false,Boolean)
            Me.columnNum_Conta_Trf.MaxLength = 50
            Me.columnLetras.DefaultValue = CType(false,Boolean)
            Me.columnValor_Pagamento.DefaultValue = CType(0,Decimal)
            Me.columnExtenso.MaxLength = 160
            Me.columnDesconto.DefaultValue = CType(0,Decimal)
            Me.columnGrandTotal.DefaultValue = CType(0,Decimal)
            Me.columnDebito.DefaultValue = CType(false,Boolean)
            Me.columnENCCONTAS.DefaultValue = CType(false,Boolean)
            Me.columnDescPercent.DefaultValue = CType(false,Boolean)
            Me.columnCod_Fornecedor.MaxLength = 10
            Me.columnCredito.DefaultValue = CType(0,Decimal)
            Me.columnCod_Letra.MaxLength = 100
            Me.columnCreditoAnterior.DefaultValue = CType(0,Decimal)
            Me.columnVAtribuido.DefaultValue = CType(0,Decimal)
            Me.columnPgPConta.DefaultValue = CType(false,Boolean)
            Me.columnExportCont.DefaultValue = CType(false,Boolean)
            Me.columnDocumentos.MaxLength = 1500
            Me.columnCriado.MaxLength = 100
            Me.columnModificado.MaxLength = 100
            Me.columnNaoReconciliado.DefaultValue = CType(0,Decimal)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewPAGAMENTO_AUTO_FORN_CBRow() As PAGAMENTO_AUTO_FORN_CBRow
            Return CType(Me.NewRow,PAGAMENTO_AUTO_FORN_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PAGAMENTO_AUTO_FORN_CBRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PAGAMENTO_AUTO_FORN_CBRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PAGAMENTO_AUTO_FORN_CBRowChanged(Me, New PAGAMENTO_AUTO_FORN_CBRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_FORN_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PAGAMENTO_AUTO_FORN_CBRowChanging(Me, New PAGAMENTO_AUTO_FORN_CBRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_FORN_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PAGAMENTO_AUTO_FORN_CBRowDeleted(Me, New PAGAMENTO_AUTO_FORN_CBRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_FORN_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PAGAMENTO_AUTO_FORN_CBRowDeleting(Me, New PAGAMENTO_AUTO_FORN_CBRowChangeEvent(CType(e.Row,PAGAMENTO_AUTO_FORN_CBRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemovePAGAMENTO_AUTO_FORN_CBRow(ByVal row As PAGAMENTO_AUTO_FORN_CBRow)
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
            attribute2.FixedValue = "PAGAMENTO_AUTO_FORN_CBDataTable"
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
