Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FORNECEDORESDataTable
        Inherits Global.System.Data.TypedTableBase(Of FORNECEDORESRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FORNECEDORESDataTable = CType(MyBase.Clone,FORNECEDORESDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FORNECEDORESDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnMorada = MyBase.Columns("Morada")
            Me.columnLocalidade = MyBase.Columns("Localidade")
            Me.columnCod_Postal = MyBase.Columns("Cod_Postal")
            Me.columnCidade = MyBase.Columns("Cidade")
            Me.columnDistrito = MyBase.Columns("Distrito")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnTelefone_1 = MyBase.Columns("Telefone_1")
            Me.columnTelefone_2 = MyBase.Columns("Telefone_2")
            Me.columnTelemovel = MyBase.Columns("Telemovel")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnNIF = MyBase.Columns("NIF")
            Me.columnData_Criacao = MyBase.Columns("Data_Criacao")
            Me.columnCriado_por = MyBase.Columns("Criado_por")
            Me.columnPais = MyBase.Columns("Pais")
            Me.columnMoeda = MyBase.Columns("Moeda")
            Me.columnPagamento = MyBase.Columns("Pagamento")
            Me.columnDia_Pagamento = MyBase.Columns("Dia_Pagamento")
            Me.columnActivo = MyBase.Columns("Activo")
            Me.columnNome_Banco = MyBase.Columns("Nome_Banco")
            Me.columnNIB = MyBase.Columns("NIB")
            Me.columnMorada_Banco = MyBase.Columns("Morada_Banco")
            Me.columnLocalidade_Banco = MyBase.Columns("Localidade_Banco")
            Me.columnCod_Postal_Banco = MyBase.Columns("Cod_Postal_Banco")
            Me.columnDistrito_Banco = MyBase.Columns("Distrito_Banco")
            Me.columnRegime_IVA = MyBase.Columns("Regime_IVA")
            Me.columnSerie_Facturas = MyBase.Columns("Serie_Facturas")
            Me.columnNCopias = MyBase.Columns("NCopias")
            Me.columnDesconto_PP = MyBase.Columns("Desconto_PP")
            Me.columnPercent_IRS_Serie_A = MyBase.Columns("Percent_IRS_Serie_A")
            Me.columnIBAN = MyBase.Columns("IBAN")
            Me.columnSWIFT = MyBase.Columns("SWIFT")
            Me.columnNacional = MyBase.Columns("Nacional")
            Me.columnEstrangeiro = MyBase.Columns("Estrangeiro")
            Me.columnDesconto_1 = MyBase.Columns("Desconto_1")
            Me.columnDesconto_2 = MyBase.Columns("Desconto_2")
            Me.columnDesconto_3 = MyBase.Columns("Desconto_3")
            Me.columnCodigo_Manual = MyBase.Columns("Codigo_Manual")
            Me.columnContacto = MyBase.Columns("Contacto")
            Me.columnwww = MyBase.Columns("www")
            Me.columnFornecedorPP = MyBase.Columns("FornecedorPP")
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnSelfBillingIndicator = MyBase.Columns("SelfBillingIndicator")
            Me.columnRIsencao = MyBase.Columns("RIsencao")
            Me.columnobserv2 = MyBase.Columns("observ2")
            Me.columnobserv3 = MyBase.Columns("observ3")
            Me.columnPercent_Retencao = MyBase.Columns("Percent_Retencao")
            Me.columnObservacoes = MyBase.Columns("Observacoes")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnMorada = New Global.System.Data.DataColumn("Morada", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMorada)
            Me.columnLocalidade = New Global.System.Data.DataColumn("Localidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalidade)
            Me.columnCod_Postal = New Global.System.Data.DataColumn("Cod_Postal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Postal)
            Me.columnCidade = New Global.System.Data.DataColumn("Cidade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCidade)
            Me.columnDistrito = New Global.System.Data.DataColumn("Distrito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistrito)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnTelefone_1 = New Global.System.Data.DataColumn("Telefone_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefone_1)
            Me.columnTelefone_2 = New Global.System.Data.DataColumn("Telefone_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefone_2)
            Me.columnTelemovel = New Global.System.Data.DataColumn("Telemovel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelemovel)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnNIF = New Global.System.Data.DataColumn("NIF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIF)
            Me.columnData_Criacao = New Global.System.Data.DataColumn("Data_Criacao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Criacao)
            Me.columnCriado_por = New Global.System.Data.DataColumn("Criado_por", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriado_por)
            Me.columnPais = New Global.System.Data.DataColumn("Pais", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPais)
            Me.columnMoeda = New Global.System.Data.DataColumn("Moeda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMoeda)
            Me.columnPagamento = New Global.System.Data.DataColumn("Pagamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPagamento)
            Me.columnDia_Pagamento = New Global.System.Data.DataColumn("Dia_Pagamento", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDia_Pagamento)
            Me.columnActivo = New Global.System.Data.DataColumn("Activo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnActivo)
            Me.columnNome_Banco = New Global.System.Data.DataColumn("Nome_Banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome_Banco)
            Me.columnNIB = New Global.System.Data.DataColumn("NIB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIB)
            Me.columnMorada_Banco = New Global.System.Data.DataColumn("Morada_Banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMorada_Banco)
            Me.columnLocalidade_Banco = New Global.System.Data.DataColumn("Localidade_Banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalidade_Banco)
            Me.columnCod_Postal_Banco = New Global.System.Data.DataColumn("Cod_Postal_Banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCod_Postal_Banco)
            Me.columnDistrito_Banco = New Global.System.Data.DataColumn("Distrito_Banco", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistrito_Banco)
            Me.columnRegime_IVA = New Global.System.Data.DataColumn("Regime_IVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRegime_IVA)
            Me.columnSerie_Facturas = New Global.System.Data.DataColumn("Serie_Facturas", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerie_Facturas)
            Me.columnNCopias = New Global.System.Data.DataColumn("NCopias", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCopias)
            Me.columnDesconto_PP = New Global.System.Data.DataColumn("Desconto_PP", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_PP)
            Me.columnPercent_IRS_Serie_A = New Global.System.Data.DataColumn("Percent_IRS_Serie_A", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent_IRS_Serie_A)
            Me.columnIBAN = New Global.System.Data.DataColumn("IBAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIBAN)
            Me.columnSWIFT = New Global.System.Data.DataColumn("SWIFT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSWIFT)
            Me.columnNacional = New Global.System.Data.DataColumn("Nacional", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNacional)
            Me.columnEstrangeiro = New Global.System.Data.DataColumn("Estrangeiro", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstrangeiro)
            Me.columnDesconto_1 = New Global.System.Data.DataColumn("Desconto_1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_1)
            Me.columnDesconto_2 = New Global.System.Data.DataColumn("Desconto_2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_2)
            Me.columnDesconto_3 = New Global.System.Data.DataColumn("Desconto_3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDesconto_3)
            Me.columnCodigo_Manual = New Global.System.Data.DataColumn("Codigo_Manual", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo_Manual)
            Me.columnContacto = New Global.System.Data.DataColumn("Contacto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContacto)
            Me.columnwww = New Global.System.Data.DataColumn("www", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwww)
            Me.columnFornecedorPP = New Global.System.Data.DataColumn("FornecedorPP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFornecedorPP)
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnSelfBillingIndicator = New Global.System.Data.DataColumn("SelfBillingIndicator", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelfBillingIndicator)
            Me.columnRIsencao = New Global.System.Data.DataColumn("RIsencao", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIsencao)
            Me.columnobserv2 = New Global.System.Data.DataColumn("observ2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobserv2)
            Me.columnobserv3 = New Global.System.Data.DataColumn("observ3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobserv3)
            Me.columnPercent_Retencao = New Global.System.Data.DataColumn("Percent_Retencao", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercent_Retencao)
            Me.columnObservacoes = New Global.System.Data.DataColumn("Observacoes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservacoes)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo}, true))
            Me.columnMorada.MaxLength = 150
            Me.columnLocalidade.MaxLength = 100
            Me.columnCod_Postal.MaxLength = 10
            Me.columnCidade.MaxLength = 100
            Me.columnDistrito.MaxLength = 100
            Me.columnEmail.MaxLength = 300
            Me.columnTelefone_1.MaxLength = 100
            Me.columnTelefone_2.MaxLength = 100
            Me.columnTelemovel.MaxLength = 100
            Me.columnFax.MaxLength = 100
            Me.columnNIF.MaxLength = 20
            Me.columnCriado_por.MaxLength = 50
            Me.columnPais.MaxLength = 30
            Me.columnMoeda.MaxLength = 3
            Me.columnPagamento.MaxLength = 3
            Me.columnActivo.DefaultValue = CType(true,Boolean)
            Me.columnNome_Banco.MaxLength = 30
            Me.columnNIB.MaxLength = 25
            Me.columnMorada_Banco.MaxLength = 100
            Me.columnLocalidade_Banco.MaxLength = 50
            Me.columnCod_Postal_Banco.MaxLength = 8
            Me.columnDistrito_Banco.MaxLength = 50
            Me.columnRegime_IVA.MaxLength = 3
            Me.columnSerie_Facturas.MaxLength = 1
            Me.columnNCopias.DefaultValue = CType(CType(1,Byte),Byte)
            Me.columnDesconto_PP.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnPercent_IRS_Serie_A.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnIBAN.MaxLength = 50
            Me.columnSWIFT.MaxLength = 50
            Me.columnEstrangeiro.DefaultValue = CType(false,Boolean)
            Me.columnDesconto_1.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDesconto_2.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnDesconto_3.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnCodigo_Manual.MaxLength = 10
            Me.columnContacto.MaxLength = 100
            Me.columnwww.MaxLength = 100
            Me.columnFornecedorPP.DefaultValue = CType(false,Boolean)
            Me.columnNome.MaxLength = 150
            Me.columnCodigo.AutoIncrement = true
            Me.columnCodigo.AutoIncrementSeed = -1
            Me.columnCodigo.AutoIncrementStep = -1
            Me.columnCodigo.AllowDBNull = false
            Me.columnCodigo.ReadOnly = true
            Me.columnCodigo.Unique = true
            Me.columnRIsencao.DefaultValue = CType(" ",String)
            Me.columnRIsencao.MaxLength = 150
            Me.columnobserv2.MaxLength = 250
            Me.columnobserv3.MaxLength = 250
            Me.columnPercent_Retencao.DefaultValue = CType(CType(0,Decimal),Decimal)
            Me.columnObservacoes.MaxLength = 1000
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewFORNECEDORESRow() As FORNECEDORESRow
            Return CType(Me.NewRow,FORNECEDORESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FORNECEDORESRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FORNECEDORESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FORNECEDORESRowChanged(Me, New FORNECEDORESRowChangeEvent(CType(e.Row,FORNECEDORESRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FORNECEDORESRowChanging(Me, New FORNECEDORESRowChangeEvent(CType(e.Row,FORNECEDORESRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FORNECEDORESRowDeleted(Me, New FORNECEDORESRowChangeEvent(CType(e.Row,FORNECEDORESRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FORNECEDORESRowDeleting(Me, New FORNECEDORESRowChangeEvent(CType(e.Row,FORNECEDORESRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveFORNECEDORESRow(ByVal row As FORNECEDORESRow)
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
            attribute2.FixedValue = "FORNECEDORESDataTable"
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
    Partial Public Class GRUPOS_CLIENTESDataTable
        Inherits Global.System.Data.TypedTableBase(Of GRUPOS_CLIENTESRow)
        
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnDescricao As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "GRUPOS_CLIENTES"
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
        Public ReadOnly Property CodigoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DescricaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescricao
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As GRUPOS_CLIENTESRow
            Get
                Return CType(Me.Rows(index),GRUPOS_CLIENTESRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GRUPOS_CLIENTESRowChanging As GRUPOS_CLIENTESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event GRUPOS_CLIENTESRowChanged As GRUPOS_CLIENTESRowChangeEventHandler
        
    End Class
    
End Class
