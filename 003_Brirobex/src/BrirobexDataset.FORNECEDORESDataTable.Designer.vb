Partial Public Class BrirobexDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FORNECEDORESDataTable
        Inherits Global.System.Data.TypedTableBase(Of FORNECEDORESRow)
        
        Private columnMorada As Global.System.Data.DataColumn
        
        Private columnLocalidade As Global.System.Data.DataColumn
        
        Private columnCod_Postal As Global.System.Data.DataColumn
        
        Private columnCidade As Global.System.Data.DataColumn
        
        Private columnDistrito As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnTelefone_1 As Global.System.Data.DataColumn
        
        Private columnTelefone_2 As Global.System.Data.DataColumn
        
        Private columnTelemovel As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnNIF As Global.System.Data.DataColumn
        
        Private columnData_Criacao As Global.System.Data.DataColumn
        
        Private columnCriado_por As Global.System.Data.DataColumn
        
        Private columnPais As Global.System.Data.DataColumn
        
        Private columnMoeda As Global.System.Data.DataColumn
        
        Private columnPagamento As Global.System.Data.DataColumn
        
        Private columnDia_Pagamento As Global.System.Data.DataColumn
        
        Private columnActivo As Global.System.Data.DataColumn
        
        Private columnNome_Banco As Global.System.Data.DataColumn
        
        Private columnNIB As Global.System.Data.DataColumn
        
        Private columnMorada_Banco As Global.System.Data.DataColumn
        
        Private columnLocalidade_Banco As Global.System.Data.DataColumn
        
        Private columnCod_Postal_Banco As Global.System.Data.DataColumn
        
        Private columnDistrito_Banco As Global.System.Data.DataColumn
        
        Private columnRegime_IVA As Global.System.Data.DataColumn
        
        Private columnSerie_Facturas As Global.System.Data.DataColumn
        
        Private columnNCopias As Global.System.Data.DataColumn
        
        Private columnDesconto_PP As Global.System.Data.DataColumn
        
        Private columnPercent_IRS_Serie_A As Global.System.Data.DataColumn
        
        Private columnIBAN As Global.System.Data.DataColumn
        
        Private columnSWIFT As Global.System.Data.DataColumn
        
        Private columnNacional As Global.System.Data.DataColumn
        
        Private columnEstrangeiro As Global.System.Data.DataColumn
        
        Private columnDesconto_1 As Global.System.Data.DataColumn
        
        Private columnDesconto_2 As Global.System.Data.DataColumn
        
        Private columnDesconto_3 As Global.System.Data.DataColumn
        
        Private columnCodigo_Manual As Global.System.Data.DataColumn
        
        Private columnContacto As Global.System.Data.DataColumn
        
        Private columnwww As Global.System.Data.DataColumn
        
        Private columnFornecedorPP As Global.System.Data.DataColumn
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnSelfBillingIndicator As Global.System.Data.DataColumn
        
        Private columnRIsencao As Global.System.Data.DataColumn
        
        Private columnobserv2 As Global.System.Data.DataColumn
        
        Private columnobserv3 As Global.System.Data.DataColumn
        
        Private columnPercent_Retencao As Global.System.Data.DataColumn
        
        Private columnObservacoes As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FORNECEDORES"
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
        Public ReadOnly Property MoradaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMorada
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property LocalidadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocalidade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_PostalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Postal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property CidadeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCidade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property DistritoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistrito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Telefone_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefone_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Telefone_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefone_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property TelemovelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelemovel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NIFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNIF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Data_CriacaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData_Criacao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Criado_porColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCriado_por
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPais
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property MoedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMoeda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property PagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPagamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Dia_PagamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDia_Pagamento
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
        Public ReadOnly Property Nome_BancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome_Banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NIBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNIB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Morada_BancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMorada_Banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Localidade_BancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocalidade_Banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Cod_Postal_BancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCod_Postal_Banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Distrito_BancoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistrito_Banco
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Regime_IVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRegime_IVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Serie_FacturasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerie_Facturas
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NCopiasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNCopias
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Desconto_PPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesconto_PP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent_IRS_Serie_AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent_IRS_Serie_A
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property IBANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIBAN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property SWIFTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSWIFT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NacionalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNacional
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property EstrangeiroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstrangeiro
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
        Public ReadOnly Property Codigo_ManualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo_Manual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ContactoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContacto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property wwwColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwww
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property FornecedorPPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFornecedorPP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome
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
        Public ReadOnly Property SelfBillingIndicatorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelfBillingIndicator
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property RIsencaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIsencao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property observ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnobserv2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property observ3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnobserv3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Percent_RetencaoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercent_Retencao
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ObservacoesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObservacoes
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FORNECEDORESRow
            Get
                Return CType(Me.Rows(index),FORNECEDORESRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FORNECEDORESRowChanging As FORNECEDORESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FORNECEDORESRowChanged As FORNECEDORESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FORNECEDORESRowDeleting As FORNECEDORESRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event FORNECEDORESRowDeleted As FORNECEDORESRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddFORNECEDORESRow(ByVal row As FORNECEDORESRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddFORNECEDORESRow( _
                    ByVal Morada As String,  _
                    ByVal Localidade As String,  _
                    ByVal Cod_Postal As String,  _
                    ByVal Cidade As String,  _
                    ByVal Distrito As String,  _
                    ByVal Email As String,  _
                    ByVal Telefone_1 As String,  _
                    ByVal Telefone_2 As String,  _
                    ByVal Telemovel As String,  _
                    ByVal Fax As String,  _
                    ByVal NIF As String,  _
                    ByVal Data_Criacao As Date,  _
                    ByVal Criado_por As String,  _
                    ByVal parentPAISESRowByFK__FORNECEDOR__Pais__3D5E1FD2 As PAISESRow,  _
                    ByVal parentTIPO_MOEDARowByFK__FORNECEDO__Moeda__3E52440B As TIPO_MOEDARow,  _
                    ByVal parentCOND_PAGAMENTORowByFK__FORNECEDO__Pagam__3F466844 As COND_PAGAMENTORow,  _
                    ByVal Dia_Pagamento As Short,  _
                    ByVal Activo As Boolean,  _
                    ByVal Nome_Banco As String,  _
                    ByVal NIB As String,  _
                    ByVal Morada_Banco As String,  _
                    ByVal Localidade_Banco As String,  _
                    ByVal Cod_Postal_Banco As String,  _
                    ByVal Distrito_Banco As String,  _
                    ByVal parentTIPOS_IVARowByFK__FORNECEDO__Regim__403A8C7D As TIPOS_IVARow,  _
                    ByVal Serie_Facturas As String,  _
                    ByVal NCopias As Byte,  _
                    ByVal Desconto_PP As Decimal,  _
                    ByVal Percent_IRS_Serie_A As Decimal,  _
                    ByVal IBAN As String,  _
                    ByVal SWIFT As String,  _
                    ByVal Nacional As Boolean,  _
                    ByVal Estrangeiro As Boolean,  _
                    ByVal Desconto_1 As Decimal,  _
                    ByVal Desconto_2 As Decimal,  _
                    ByVal Desconto_3 As Decimal,  _
                    ByVal Codigo_Manual As String,  _
                    ByVal Contacto As String,  _
                    ByVal www As String,  _
                    ByVal FornecedorPP As Boolean,  _
                    ByVal Nome As String,  _
                    ByVal SelfBillingIndicator As Integer,  _
                    ByVal RIsencao As String,  _
                    ByVal observ2 As String,  _
                    ByVal observ3 As String,  _
                    ByVal Percent_Retencao As Decimal,  _
                    ByVal Observacoes As String) As FORNECEDORESRow
            Dim rowFORNECEDORESRow As FORNECEDORESRow = CType(Me.NewRow,FORNECEDORESRow)
            Dim columnValuesArray() As Object = New Object() {Morada, Localidade, Cod_Postal, Cidade, Distrito, Email, Telefone_1, Telefone_2, Telemovel, Fax, NIF, Data_Criacao, Criado_por, Nothing, Nothing, Nothing, Dia_Pagamento, Activo, Nome_Banco, NIB, Morada_Banco, Localidade_Banco, Cod_Postal_Banco, Distrito_Banco, Nothing, Serie_Facturas, NCopias, Desconto_PP, Percent_IRS_Serie_A, IBAN, SWIFT, Nacional, Estrangeiro, Desconto_1, Desconto_2, Desconto_3, Codigo_Manual, Contacto, www, FornecedorPP, Nome, Nothing, SelfBillingIndicator, RIsencao, observ2, observ3, Percent_Retencao, Observacoes}
            If (Not (parentPAISESRowByFK__FORNECEDOR__Pais__3D5E1FD2) Is Nothing) Then
                columnValuesArray(13) = parentPAISESRowByFK__FORNECEDOR__Pais__3D5E1FD2(1)
            End If
            If (Not (parentTIPO_MOEDARowByFK__FORNECEDO__Moeda__3E52440B) Is Nothing) Then
                columnValuesArray(14) = parentTIPO_MOEDARowByFK__FORNECEDO__Moeda__3E52440B(0)
            End If
            If (Not (parentCOND_PAGAMENTORowByFK__FORNECEDO__Pagam__3F466844) Is Nothing) Then
                columnValuesArray(15) = parentCOND_PAGAMENTORowByFK__FORNECEDO__Pagam__3F466844(0)
            End If
            If (Not (parentTIPOS_IVARowByFK__FORNECEDO__Regim__403A8C7D) Is Nothing) Then
                columnValuesArray(24) = parentTIPOS_IVARowByFK__FORNECEDO__Regim__403A8C7D(0)
            End If
            rowFORNECEDORESRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFORNECEDORESRow)
            Return rowFORNECEDORESRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function FindByCodigo(ByVal Codigo As Long) As FORNECEDORESRow
            Return CType(Me.Rows.Find(New Object() {Codigo}),FORNECEDORESRow)
        End Function
        
    End Class
    
End Class
