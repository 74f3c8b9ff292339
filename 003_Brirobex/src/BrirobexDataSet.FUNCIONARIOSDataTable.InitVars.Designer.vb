Option Strict Off
Option Explicit On

Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FUNCIONARIOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of FUNCIONARIOSRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnDepartamento = MyBase.Columns("Departamento")
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnApelido = MyBase.Columns("Apelido")
            Me.columnUser_Pass = MyBase.Columns("User_Pass")
            Me.columnMorada = MyBase.Columns("Morada")
            Me.columnLocalidade = MyBase.Columns("Localidade")
            Me.columnCod_Postal = MyBase.Columns("Cod_Postal")
            Me.columnCidade = MyBase.Columns("Cidade")
            Me.columnDistrito = MyBase.Columns("Distrito")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnTelefone = MyBase.Columns("Telefone")
            Me.columnTelemovel = MyBase.Columns("Telemovel")
            Me.columnNIF = MyBase.Columns("NIF")
            Me.columnData_Criacao = MyBase.Columns("Data_Criacao")
            Me.columnCriado_por = MyBase.Columns("Criado_por")
            Me.columnIRS_IRC = MyBase.Columns("IRS_IRC")
            Me.columnActivo = MyBase.Columns("Activo")
            Me.columnNome_Banco = MyBase.Columns("Nome_Banco")
            Me.columnNIB = MyBase.Columns("NIB")
            Me.columnMorada_Banco = MyBase.Columns("Morada_Banco")
            Me.columnLocalidade_Banco = MyBase.Columns("Localidade_Banco")
            Me.columnCod_Postal_Banco = MyBase.Columns("Cod_Postal_Banco")
            Me.columnDistrito_Banco = MyBase.Columns("Distrito_Banco")
            Me.columnVendedor = MyBase.Columns("Vendedor")
            Me.columnComissao_1 = MyBase.Columns("Comissao_1")
            Me.columnComissao_2 = MyBase.Columns("Comissao_2")
            Me.columnMetodo_Comissao_1 = MyBase.Columns("Metodo_Comissao_1")
            Me.columnMetodo_Comissao_2 = MyBase.Columns("Metodo_Comissao_2")
            Me.columnMetodo_Comissao_3 = MyBase.Columns("Metodo_Comissao_3")
            Me.columnAlt_Percent_comissao_1 = MyBase.Columns("Alt_Percent_comissao_1")
            Me.columnAlt_Percent_comissao_2 = MyBase.Columns("Alt_Percent_comissao_2")
            Me.columnAlt_Percent_comissao_3 = MyBase.Columns("Alt_Percent_comissao_3")
            Me.columnCalc_Base_Comissao_1 = MyBase.Columns("Calc_Base_Comissao_1")
            Me.columnCalc_Base_Comissao_2 = MyBase.Columns("Calc_Base_Comissao_2")
            Me.columnGrupo_Clientes = MyBase.Columns("Grupo_Clientes")
            Me.columnSec_Code = MyBase.Columns("Sec_Code")
            Me.columnUser_Level = MyBase.Columns("User_Level")
            Me.columnNSS = MyBase.Columns("NSS")
            Me.columnFoto = MyBase.Columns("Foto")
            Me.columnCodContabilistico = MyBase.Columns("CodContabilistico")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnDepartamento = New Global.System.Data.DataColumn("Departamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDepartamento)
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnApelido = New Global.System.Data.DataColumn("Apelido", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnApelido)
            Me.columnUser_Pass = New Global.System.Data.DataColumn("User_Pass", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Pass)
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
            Me.columnTelefone = New Global.System.Data.DataColumn("Telefone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefone)
            Me.columnTelemovel = New Global.System.Data.DataColumn("Telemovel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelemovel)
            Me.columnNIF = New Global.System.Data.DataColumn("NIF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIF)
            Me.columnData_Criacao = New Global.System.Data.DataColumn("Data_Criacao", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData_Criacao)
            Me.columnCriado_por = New Global.System.Data.DataColumn("Criado_por", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCriado_por)
            Me.columnIRS_IRC = New Global.System.Data.DataColumn("IRS_IRC", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIRS_IRC)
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
            Me.columnVendedor = New Global.System.Data.DataColumn("Vendedor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendedor)
            Me.columnComissao_1 = New Global.System.Data.DataColumn("Comissao_1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComissao_1)
            Me.columnComissao_2 = New Global.System.Data.DataColumn("Comissao_2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComissao_2)
            Me.columnMetodo_Comissao_1 = New Global.System.Data.DataColumn("Metodo_Comissao_1", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMetodo_Comissao_1)
            Me.columnMetodo_Comissao_2 = New Global.System.Data.DataColumn("Metodo_Comissao_2", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMetodo_Comissao_2)
            Me.columnMetodo_Comissao_3 = New Global.System.Data.DataColumn("Metodo_Comissao_3", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMetodo_Comissao_3)
            Me.columnAlt_Percent_comissao_1 = New Global.System.Data.DataColumn("Alt_Percent_comissao_1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlt_Percent_comissao_1)
            Me.columnAlt_Percent_comissao_2 = New Global.System.Data.DataColumn("Alt_Percent_comissao_2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlt_Percent_comissao_2)
            Me.columnAlt_Percent_comissao_3 = New Global.System.Data.DataColumn("Alt_Percent_comissao_3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlt_Percent_comissao_3)
            Me.columnCalc_Base_Comissao_1 = New Global.System.Data.DataColumn("Calc_Base_Comissao_1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalc_Base_Comissao_1)
            Me.columnCalc_Base_Comissao_2 = New Global.System.Data.DataColumn("Calc_Base_Comissao_2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCalc_Base_Comissao_2)
            Me.columnGrupo_Clientes = New Global.System.Data.DataColumn("Grupo_Clientes", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrupo_Clientes)
            Me.columnSec_Code = New Global.System.Data.DataColumn("Sec_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSec_Code)
            Me.columnUser_Level = New Global.System.Data.DataColumn("User_Level", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUser_Level)
            Me.columnNSS = New Global.System.Data.DataColumn("NSS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNSS)
            Me.columnFoto = New Global.System.Data.DataColumn("Foto", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFoto)
            Me.columnCodContabilistico = New Global.System.Data.DataColumn("CodContabilistico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodContabilistico)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodigo}, true))
            Me.columnCodigo.AutoIncrement = true
            Me.columnCodigo.AllowDBNull = false
            Me.columnCodigo.ReadOnly = true
            Me.columnCodigo.Unique = true
            Me.columnDepartamento.MaxLength = 3
            Me.columnNome.MaxLength = 50
            Me.columnApelido.MaxLength = 30
            Me.columnUser_Pass.MaxLength = 128
            Me.columnMorada.MaxLength = 50
            Me.columnLocalidade.MaxLength = 20
            Me.columnCod_Postal.MaxLength = 8
            Me.columnCidade.MaxLength = 20
            Me.columnDistrito.MaxLength = 20
            Me.columnEmail.MaxLength = 50
            Me.columnTelefone.MaxLength = 20
            Me.columnTelemovel.MaxLength = 20
            Me.columnNIF.MaxLength = 12
            Me.columnCriado_por.MaxLength = 50
            Me.columnActivo.DefaultValue = CType(true,Boolean)
            Me.columnNome_Banco.MaxLength = 30
            Me.columnNIB.MaxLength = 25
            Me.columnMorada_Banco.MaxLength = 50
            Me.columnLocalidade_Banco.MaxLength = 20
            Me.columnCod_Postal_Banco.MaxLength = 8
            Me.columnDistrito_Banco.MaxLength = 20
            Me.columnVendedor.DefaultValue = CType(false,Boolean)
            Me.columnComissao_1.DefaultValue = CType(0,Double)
            Me.columnComissao_2.DefaultValue = CType(0,Double)
            Me.columnMetodo_Comissao_1.DefaultValue = CType(0,Byte)
            Me.columnMetodo_Comissao_2.DefaultValue = CType(0,Byte)
            Me.columnMetodo_Comissao_3.DefaultValue = CType(0,Byte)
            Me.columnAlt_Percent_comissao_1.DefaultValue = CType(false,Boolean)
            Me.columnAlt_Percent_comissao_2.DefaultValue = CType(false,Boolean)
            Me.columnAlt_Percent_comissao_3.DefaultValue = CType(false,Boolean)
            Me.columnCalc_Base_Comissao_1.DefaultValue = CType(false,Boolean)
            Me.columnCalc_Base_Comissao_2.DefaultValue = CType(false,Boolean)
            Me.columnSec_Code.MaxLength = 128
            Me.columnNSS.MaxLength = 12
            Me.columnCodContabilistico.MaxLength = 3
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewFUNCIONARIOSRow() As FUNCIONARIOSRow
            Return CType(Me.NewRow,FUNCIONARIOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FUNCIONARIOSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FUNCIONARIOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FUNCIONARIOSRowChangedEvent) Is Nothing) Then
                RaiseEvent FUNCIONARIOSRowChanged(Me, New FUNCIONARIOSRowChangeEvent(CType(e.Row,FUNCIONARIOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FUNCIONARIOSRowChangingEvent) Is Nothing) Then
                RaiseEvent FUNCIONARIOSRowChanging(Me, New FUNCIONARIOSRowChangeEvent(CType(e.Row,FUNCIONARIOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FUNCIONARIOSRowDeletedEvent) Is Nothing) Then
                RaiseEvent FUNCIONARIOSRowDeleted(Me, New FUNCIONARIOSRowChangeEvent(CType(e.Row,FUNCIONARIOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FUNCIONARIOSRowDeletingEvent) Is Nothing) Then
                RaiseEvent FUNCIONARIOSRowDeleting(Me, New FUNCIONARIOSRowChangeEvent(CType(e.Row,FUNCIONARIOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveFUNCIONARIOSRow(ByVal row As FUNCIONARIOSRow)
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
            attribute2.FixedValue = "FUNCIONARIOSDataTable"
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
    Partial Public Class COND_PAGAMENTODataTable
        Inherits Global.System.Data.TypedTableBase(Of COND_PAGAMENTORow)
        
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnDescricao As Global.System.Data.DataColumn
        
        Private columnRecibo As Global.System.Data.DataColumn
        
        Private columnPago As Global.System.Data.DataColumn
        
        Private columnPPercent As Global.System.Data.DataColumn
        
        Private columnPFixo As Global.System.Data.DataColumn
        
        Private columnPercent1 As Global.System.Data.DataColumn
        
        Private columnPercent2 As Global.System.Data.DataColumn
        
        Private columnPercent3 As Global.System.Data.DataColumn
        
        Private columnPercent4 As Global.System.Data.DataColumn
        
        Private columnPercent5 As Global.System.Data.DataColumn
        
        Private columnPercent6 As Global.System.Data.DataColumn
        
        Private columnPercent7 As Global.System.Data.DataColumn
        
        Private columnPercent8 As Global.System.Data.DataColumn
        
        Private columnPercent9 As Global.System.Data.DataColumn
        
        Private columnPercent10 As Global.System.Data.DataColumn
        
        Private columnPercent11 As Global.System.Data.DataColumn
        
        Private columnPercent12 As Global.System.Data.DataColumn
        
        Private columnPrazo1 As Global.System.Data.DataColumn
        
        Private columnPrazo2 As Global.System.Data.DataColumn
        
        Private columnPrazo3 As Global.System.Data.DataColumn
        
        Private columnPrazo4 As Global.System.Data.DataColumn
        
        Private columnPrazo5 As Global.System.Data.DataColumn
        
        Private columnPrazo6 As Global.System.Data.DataColumn
        
        Private columnPrazo7 As Global.System.Data.DataColumn
        
        Private columnPrazo8 As Global.System.Data.DataColumn
        
        Private columnPrazo9 As Global.System.Data.DataColumn
        
        Private columnPrazo10 As Global.System.Data.DataColumn
        
        Private columnPrazo11 As Global.System.Data.DataColumn
        
        Private columnPrazo12 As Global.System.Data.DataColumn
        
        Private columnImportancia As Global.System.Data.DataColumn
        
        Private columnPrazo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "COND_PAGAMENTO"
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ReciboColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecibo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PPercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPPercent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PFixoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPFixo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Prazo5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrazo5
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event COND_PAGAMENTORowChanging As COND_PAGAMENTORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event COND_PAGAMENTORowChanged As COND_PAGAMENTORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event COND_PAGAMENTORowDeleting As COND_PAGAMENTORowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event COND_PAGAMENTORowDeleted As COND_PAGAMENTORowChangeEventHandler
        
    End Class
    
End Class
