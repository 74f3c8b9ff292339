' Maps one row of the fornecedores table to an entity built on AbstractEntity. Each column has a
' backing field and a property, and TableMetaSetup gives the base class the table name, both keys,
' the text lengths and the decimal sizes. The Get methods reach related rows through EntityContext
' lists, Refresh calls or a scalar SQL query on ModelContext. Every Get method first requires an
' id, a completed database load and a not-deleted state, and otherwise returns Nothing, or 0.0 in
' GetCredito. A lookup by a blank code yields a fresh initialized keyless entity, while a failed
' load yields Nothing.
Namespace Model
Public Class FornecedoresTable
    Inherits AbstractEntity
#Region "DB Columns"
    ''' <summary>
    ''' Nullable value types (Date?, Int16?, Boolean?, Byte?, Decimal?) let a column hold no value,
    ''' which a plain zero or False could not express. The setters assign without checks, so the
    ''' length limits registered in TableMetaSetup are not enforced here.
    ''' </summary>
    Private _Codigo As Int64
    Private _Nome As String
    Private _Morada As String
    Private _Localidade As String
    Private _Cod_Postal As String
    Private _Cidade As String
    Private _Distrito As String
    Private _Email As String
    Private _Telefone_1 As String
    Private _Telefone_2 As String
    Private _Telemovel As String
    Private _Fax As String
    Private _NIF As String
    Private _Data_Criacao As Date?
    Private _Criado_por As String
    Private _Pais As String
    Private _Moeda As String
    Private _Pagamento As String
    Private _Dia_Pagamento As Int16?
    Private _Activo As Boolean?
    Private _Nome_Banco As String
    Private _NIB As String
    Private _Morada_Banco As String
    Private _Localidade_Banco As String
    Private _Cod_Postal_Banco As String
    Private _Distrito_Banco As String
    Private _Regime_IVA As String
    Private _Serie_Facturas As String
    Private _NCopias As Byte?
    Private _Desconto_PP As Decimal?
    Private _Percent_IRS_Serie_A As Decimal?
    Private _Codigo_Manual As String
    Private _IBAN As String
    Private _SWIFT As String
    Private _Nacional As Boolean?
    Private _Estrangeiro As Boolean?
    Private _Desconto_1 As Decimal?
    Private _Desconto_2 As Decimal?
    Private _Desconto_3 As Decimal?
    Private _Contacto As String
    Private _www As String
    Private _FornecedorPP As Boolean?
    Private _Observacoes As String
    Private _SelfBillingIndicator As Int32?
    Private _RIsencao As String
    Private _observ2 As String
    Private _observ3 As String
    Private _Percent_Retencao As Decimal?
    Private _RIsencaoCode As String

    ''' <summary>
    ''' Primary key. The setter is Protected, so code outside the class hierarchy cannot assign it,
    ''' which matches the TableIsKeyAuto flag set in TableMetaSetup.
    ''' </summary>
    Public Property Codigo() As Int64
        Get
            Return _Codigo
        End Get
        Protected Set(ByVal value As Int64)
            _Codigo = value
        End Set
    End Property
    Public Property Nome() As String
        Get
            Return _Nome
        End Get
        Set(ByVal value As String)
            _Nome = value
        End Set
    End Property
    Public Property Morada() As String
        Get
            Return _Morada
        End Get
        Set(ByVal value As String)
            _Morada = value
        End Set
    End Property
    Public Property Localidade() As String
        Get
            Return _Localidade
        End Get
        Set(ByVal value As String)
            _Localidade = value
        End Set
    End Property
    Public Property Cod_Postal() As String
        Get
            Return _Cod_Postal
        End Get
        Set(ByVal value As String)
            _Cod_Postal = value
        End Set
    End Property
    Public Property Cidade() As String
        Get
            Return _Cidade
        End Get
        Set(ByVal value As String)
            _Cidade = value
        End Set
    End Property
    Public Property Distrito() As String
        Get
            Return _Distrito
        End Get
        Set(ByVal value As String)
            _Distrito = value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return _Email
        End Get
        Set(ByVal value As String)
            _Email = value
        End Set
    End Property
    Public Property Telefone_1() As String
        Get
            Return _Telefone_1
        End Get
        Set(ByVal value As String)
            _Telefone_1 = value
        End Set
    End Property
    Public Property Telefone_2() As String
        Get
            Return _Telefone_2
        End Get
        Set(ByVal value As String)
            _Telefone_2 = value
        End Set
    End Property
    Public Property Telemovel() As String
        Get
            Return _Telemovel
        End Get
        Set(ByVal value As String)
            _Telemovel = value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return _Fax
        End Get
        Set(ByVal value As String)
            _Fax = value
        End Set
    End Property
    Public Property NIF() As String
        Get
            Return _NIF
        End Get
        Set(ByVal value As String)
            _NIF = value
        End Set
    End Property
    Public Property Data_Criacao() As Date?
        Get
            Return _Data_Criacao
        End Get
        Set(ByVal value As Date?)
            _Data_Criacao = value
        End Set
    End Property
    Public Property Criado_por() As String
        Get
            Return _Criado_por
        End Get
        Set(ByVal value As String)
            _Criado_por = value
        End Set
    End Property
    Public Property Pais() As String
        Get
            Return _Pais
        End Get
        Set(ByVal value As String)
            _Pais = value
        End Set
    End Property
    Public Property Moeda() As String
        Get
            Return _Moeda
        End Get
        Set(ByVal value As String)
            _Moeda = value
        End Set
    End Property
    Public Property Pagamento() As String
        Get
            Return _Pagamento
        End Get
        Set(ByVal value As String)
            _Pagamento = value
        End Set
    End Property
    Public Property Dia_Pagamento() As Int16?
        Get
            Return _Dia_Pagamento
        End Get
        Set(ByVal value As Int16?)
            _Dia_Pagamento = value
        End Set
    End Property
    ''' <summary>
    ''' Reads False on a new instance rather than Nothing, because the constructor assigns it after
    ''' MyBase.New.
    ''' </summary>
    Public Property Activo() As Boolean?
        Get
            Return _Activo
        End Get
        Set(ByVal value As Boolean?)
            _Activo = value
        End Set
    End Property
    Public Property Nome_Banco() As String
        Get
            Return _Nome_Banco
        End Get
        Set(ByVal value As String)
            _Nome_Banco = value
        End Set
    End Property
    Public Property NIB() As String
        Get
            Return _NIB
        End Get
        Set(ByVal value As String)
            _NIB = value
        End Set
    End Property
    Public Property Morada_Banco() As String
        Get
            Return _Morada_Banco
        End Get
        Set(ByVal value As String)
            _Morada_Banco = value
        End Set
    End Property
    Public Property Localidade_Banco() As String
        Get
            Return _Localidade_Banco
        End Get
        Set(ByVal value As String)
            _Localidade_Banco = value
        End Set
    End Property
    Public Property Cod_Postal_Banco() As String
        Get
            Return _Cod_Postal_Banco
        End Get
        Set(ByVal value As String)
            _Cod_Postal_Banco = value
        End Set
    End Property
    Public Property Distrito_Banco() As String
        Get
            Return _Distrito_Banco
        End Get
        Set(ByVal value As String)
            _Distrito_Banco = value
        End Set
    End Property
    Public Property Regime_IVA() As String
        Get
            Return _Regime_IVA
        End Get
        Set(ByVal value As String)
            _Regime_IVA = value
        End Set
    End Property
    Public Property Serie_Facturas() As String
        Get
            Return _Serie_Facturas
        End Get
        Set(ByVal value As String)
            _Serie_Facturas = value
        End Set
    End Property
    Public Property NCopias() As Byte?
        Get
            Return _NCopias
        End Get
        Set(ByVal value As Byte?)
            _NCopias = value
        End Set
    End Property
    Public Property Desconto_PP() As Decimal?
        Get
            Return _Desconto_PP
        End Get
        Set(ByVal value As Decimal?)
            _Desconto_PP = value
        End Set
    End Property
    Public Property Percent_IRS_Serie_A() As Decimal?
        Get
            Return _Percent_IRS_Serie_A
        End Get
        Set(ByVal value As Decimal?)
            _Percent_IRS_Serie_A = value
        End Set
    End Property
    ''' <summary>
    ''' Registered as TableKey2 with a 10-character limit. GetCredito matches it against
    ''' Cod_Fornecedor, and that 10 becomes the SQL parameter size.
    ''' </summary>
    Public Property Codigo_Manual() As String
        Get
            Return _Codigo_Manual
        End Get
        Set(ByVal value As String)
            _Codigo_Manual = value
        End Set
    End Property
    Public Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(ByVal value As String)
            _IBAN = value
        End Set
    End Property
    Public Property SWIFT() As String
        Get
            Return _SWIFT
        End Get
        Set(ByVal value As String)
            _SWIFT = value
        End Set
    End Property
    Public Property Nacional() As Boolean?
        Get
            Return _Nacional
        End Get
        Set(ByVal value As Boolean?)
            _Nacional = value
        End Set
    End Property
    Public Property Estrangeiro() As Boolean?
        Get
            Return _Estrangeiro
        End Get
        Set(ByVal value As Boolean?)
            _Estrangeiro = value
        End Set
    End Property
    Public Property Desconto_1() As Decimal?
        Get
            Return _Desconto_1
        End Get
        Set(ByVal value As Decimal?)
            _Desconto_1 = value
        End Set
    End Property
    Public Property Desconto_2() As Decimal?
        Get
            Return _Desconto_2
        End Get
        Set(ByVal value As Decimal?)
            _Desconto_2 = value
        End Set
    End Property
    Public Property Desconto_3() As Decimal?
        Get
            Return _Desconto_3
        End Get
        Set(ByVal value As Decimal?)
            _Desconto_3 = value
        End Set
    End Property
    Public Property Contacto() As String
        Get
            Return _Contacto
        End Get
        Set(ByVal value As String)
            _Contacto = value
        End Set
    End Property
    Public Property www() As String
        Get
            Return _www
        End Get
        Set(ByVal value As String)
            _www = value
        End Set
    End Property
    Public Property FornecedorPP() As Boolean?
        Get
            Return _FornecedorPP
        End Get
        Set(ByVal value As Boolean?)
            _FornecedorPP = value
        End Set
    End Property
    Public Property Observacoes() As String
        Get
            Return _Observacoes
        End Get
        Set(ByVal value As String)
            _Observacoes = value
        End Set
    End Property
    Public Property SelfBillingIndicator() As Int32?
        Get
            Return _SelfBillingIndicator
        End Get
        Set(ByVal value As Int32?)
            _SelfBillingIndicator = value
        End Set
    End Property
    Public Property RIsencao() As String
        Get
            Return _RIsencao
        End Get
        Set(ByVal value As String)
            _RIsencao = value
        End Set
    End Property
    Public Property observ2() As String
        Get
            Return _observ2
        End Get
        Set(ByVal value As String)
            _observ2 = value
        End Set
    End Property
    Public Property observ3() As String
        Get
            Return _observ3
        End Get
        Set(ByVal value As String)
            _observ3 = value
        End Set
    End Property
    Public Property Percent_Retencao() As Decimal?
        Get
            Return _Percent_Retencao
        End Get
        Set(ByVal value As Decimal?)
            _Percent_Retencao = value
        End Set
    End Property
    Public Property RIsencaoCode() As String
        Get
            Return _RIsencaoCode
        End Get
        Set(ByVal value As String)
            _RIsencaoCode = value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' id and id2 go straight to AbstractEntity. The Get methods pass Nothing for both to get
    ''' keyless instances. Activo is set after the base constructor runs, so it starts as False
    ''' unless changed later.
    ''' </summary>
    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
        Activo = False
    End Sub
    Protected Overrides Sub TableMetaSetup()
        TableName = "fornecedores"
        TableKey = "Codigo"
        TableKey2 = "Codigo_Manual"
        TableIsKeyAuto = True
        ' Maximum text lengths, keyed by property name. Every String property is listed once
        ' except Nome through Fax, which are all listed too. GetCredito reads the Codigo_Manual
        ' entry from here.
        TableFieldTextSizes.Add("Nome", 150)
        TableFieldTextSizes.Add("Morada", 150)
        TableFieldTextSizes.Add("Localidade", 100)
        TableFieldTextSizes.Add("Cod_Postal", 15)
        TableFieldTextSizes.Add("Cidade", 100)
        TableFieldTextSizes.Add("Distrito", 100)
        TableFieldTextSizes.Add("Email", 300)
        TableFieldTextSizes.Add("Telefone_1", 100)
        TableFieldTextSizes.Add("Telefone_2", 100)
        TableFieldTextSizes.Add("Telemovel", 100)
        TableFieldTextSizes.Add("Fax", 100)
        TableFieldTextSizes.Add("NIF", 20)
        TableFieldTextSizes.Add("Criado_por", 50)
        TableFieldTextSizes.Add("Pais", 30)
        TableFieldTextSizes.Add("Moeda", 3)
        TableFieldTextSizes.Add("Pagamento", 3)
        TableFieldTextSizes.Add("Nome_Banco", 30)
        TableFieldTextSizes.Add("NIB", 25)
        TableFieldTextSizes.Add("Morada_Banco", 100)
        TableFieldTextSizes.Add("Localidade_Banco", 50)
        TableFieldTextSizes.Add("Cod_Postal_Banco", 15)
        TableFieldTextSizes.Add("Distrito_Banco", 50)
        TableFieldTextSizes.Add("Regime_IVA", 3)
        TableFieldTextSizes.Add("Serie_Facturas", 1)
        TableFieldTextSizes.Add("Codigo_Manual", 10)
        TableFieldTextSizes.Add("IBAN", 50)
        TableFieldTextSizes.Add("SWIFT", 50)
        TableFieldTextSizes.Add("Contacto", 100)
        TableFieldTextSizes.Add("www", 100)
        TableFieldTextSizes.Add("Observacoes", 1000)
        TableFieldTextSizes.Add("RIsencao", 150)
        TableFieldTextSizes.Add("observ2", 250)
        TableFieldTextSizes.Add("observ3", 250)
        TableFieldTextSizes.Add("RIsencaoCode", 4)

        ' Every Decimal? property appears here and no other type does. Each is given the same size
        ' value, 18.2D.
        TableFieldDecimalSizes.Add("Desconto_PP", 18.2D)
        TableFieldDecimalSizes.Add("Percent_IRS_Serie_A", 18.2D)
        TableFieldDecimalSizes.Add("Desconto_1", 18.2D)
        TableFieldDecimalSizes.Add("Desconto_2", 18.2D)
        TableFieldDecimalSizes.Add("Desconto_3", 18.2D)
        TableFieldDecimalSizes.Add("Percent_Retencao", 18.2D)
    End Sub

    ''' <summary>
    ''' Loads the PaisesTable row keyed by Pais. Nothing is treated as an empty string. A code that
    ''' is empty or only spaces returns a new initialized keyless PaisesTable, so callers still get
    ''' an object to read. Otherwise Refresh loads the row, and False from Refresh makes the method
    ''' return Nothing. Example: Pais = "   " trims to "" and gives the empty entity, while a code
    ''' with no stored row gives Nothing.
    ''' </summary>
    Public Function GetPais() As PaisesTable
        ' Same guard as every Get method here: no id, never loaded from the database, or deleted
        ' means no related data is fetched.
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
        Dim strPais As String = If(IsNothing(Pais), "", Pais)
        ' Built with the raw code first. In the blank case it is replaced by a keyless instance
        ' before anything reads it.
        Dim entPais As New PaisesTable(ModelContext, strPais, Nothing)
        If strPais.Trim = "" Then
            entPais = New PaisesTable(ModelContext, Nothing, Nothing)
            entPais.Init()
        ElseIf entPais.Refresh = False Then
            Return Nothing
        End If
        Return entPais
    End Function

    ''' <summary>
    ''' Same pattern as GetPais, keyed by Pagamento against CondPagamentoTable. A blank code gives
    ''' an empty initialized entity, and a failed Refresh gives Nothing.
    ''' </summary>
    Public Function GetCondPagamento() As CondPagamentoTable
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
        Dim strCondPagamento As String = If(IsNothing(Pagamento), "", Pagamento)
        Dim entCondPag As New CondPagamentoTable(ModelContext, strCondPagamento, Nothing)
        If strCondPagamento.Trim = "" Then
            entCondPag = New CondPagamentoTable(ModelContext, Nothing, Nothing)
            entCondPag.Init()
        ElseIf entCondPag.Refresh = False Then
            Return Nothing
        End If
        Return entCondPag
    End Function

    ''' <summary>
    ''' Same pattern again, keyed by Regime_IVA against TiposIvaTable.
    ''' </summary>
    Public Function GetRegimeIVA() As TiposIvaTable
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
        Dim strRegimeIva As String = If(IsNothing(Regime_IVA), "", Regime_IVA)
        Dim entTipoIva As New TiposIvaTable(ModelContext, strRegimeIva, Nothing)
        If strRegimeIva.Trim = "" Then
            entTipoIva = New TiposIvaTable(ModelContext, Nothing, Nothing)
            entTipoIva.Init()
        ElseIf entTipoIva.Refresh = False Then
            Return Nothing
        End If
        Return entTipoIva
    End Function

    ''' <summary>
    ''' Returns an empty initialized IsencoesIvaTable when RIsencao is Nothing or blank. Otherwise
    ''' it lists IsencoesIvaTable rows whose Codigo equals RIsencaoCode and returns the last value
    ''' of that result. It returns Nothing when the list call fails or finds no rows.
    ''' </summary>
    Public Function GetIsencaoIva() As IsencoesIvaTable
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
        ' Nothing is tested on its own first because calling Trim on a Nothing string would throw
        ' NullReferenceException.
        If IsNothing(RIsencao) Then
            Dim entIsencaoIva As New IsencoesIvaTable(ModelContext, Nothing, Nothing)
            entIsencaoIva.Init()
            Return entIsencaoIva
        End If
        If RIsencao.Trim.Length = 0 Then
            Dim entIsencaoIva As New IsencoesIvaTable(ModelContext, Nothing, Nothing)
            entIsencaoIva.Init()
            Return entIsencaoIva
        End If
        ' The context is given a keyless prototype instance. List receives only the where
        ' dictionary, with Nothing for the ordering and the third argument.
        Dim ctxIsencaoIva As New EntityContext(Of IsencoesIvaTable)(ModelContext, New IsencoesIvaTable(ModelContext, Nothing, Nothing))
        Dim dicWhere As New Dictionary(Of String, Object)
        dicWhere.Add("Codigo", RIsencaoCode)
        Dim dicIsencaoIva As Dictionary(Of String, IsencoesIvaTable) = ctxIsencaoIva.List(dicWhere, Nothing, Nothing)
        If IsNothing(dicIsencaoIva) Then
            Return Nothing
        ElseIf dicIsencaoIva.Count = 0 Then
            Return Nothing
        Else
            ' With several matches, the row returned is whichever the dictionary yields last. No
            ' ordering is passed to List, so this code does not fix which one that is.
            Return dicIsencaoIva.Values.Last
        End If
    End Function

    ''' <summary>
    ''' Finds the ProdutosFornecedoresTable row that links this entity's EntityId2, as
    ''' CodFornecedor, with the product's EntityId2, as CodProduto. produto must not be Nothing,
    ''' because its EntityId2 is read directly. Unlike GetIsencaoIva, finding no match yields a new
    ''' initialized empty entity, and only a failed list call yields Nothing.
    ''' </summary>
    Public Function GetAtipica(ByVal produto As ProdutosTable) As ProdutosFornecedoresTable
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing
        Dim ctxProdutosFornecedores As New EntityContext(Of ProdutosFornecedoresTable)(ModelContext, New ProdutosFornecedoresTable(ModelContext, Nothing, Nothing))
        Dim dicWhere As New Dictionary(Of String, Object)
        dicWhere.Add("CodFornecedor", EntityId2)
        dicWhere.Add("CodProduto", produto.EntityId2)
        Dim dicProdutosFornecedores As Dictionary(Of String, ProdutosFornecedoresTable) = ctxProdutosFornecedores.List(dicWhere, Nothing, Nothing)
        If IsNothing(dicProdutosFornecedores) Then
            Return Nothing
        ElseIf dicProdutosFornecedores.Count = 0 Then
            Dim entProdutoFornecedor As New ProdutosFornecedoresTable(ModelContext, Nothing, Nothing)
            entProdutoFornecedor.Init()
            Return entProdutoFornecedor
        Else
            ' Several rows for the same pair return the last one the dictionary yields.
            Return dicProdutosFornecedores.Values.Last
        End If
    End Function

    ''' <summary>
    ''' Collects DocumentoCbTable rows where Cod_Cliente equals this entity's EntityId2, Emitir is
    ''' True, InvoiceStatus is "N" and Liquidado is False, for Tipo_Doc 14, 17 and 18. It makes one
    ''' List call per type, each ordered ascending by DataDocFor, DataEmissao and Codigo. It then
    ''' copies the results into one dictionary. If any of the three calls returns Nothing, the whole
    ''' result is Nothing, while an empty result just contributes no entries.
    ''' </summary>
    Public Function GetDocumentoCbPorLiquidarList() As Dictionary(Of String, DocumentoCbTable)
        If IsNothing(EntityId) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return Nothing

        Dim context As New EntityContext(Of DocumentoCbTable)(ModelContext, New DocumentoCbTable(ModelContext, Nothing, Nothing))
        Dim dicOrderBy As Dictionary(Of String, String) = New Dictionary(Of String, String)
        dicOrderBy.Add("DataDocFor", "ASC")
        dicOrderBy.Add("DataEmissao", "ASC")
        dicOrderBy.Add("Codigo", "ASC")
        Dim dicWhere As New Dictionary(Of String, Object)
        dicWhere.Add("Cod_Cliente", EntityId2)
        dicWhere.Add("Emitir", True)
        dicWhere.Add("InvoiceStatus", "N")
        dicWhere.Add("Liquidado", False)

        ' The same dicWhere is reused for all three calls. Only its Tipo_Doc entry is overwritten
        ' before the second and third call, so the other filters stay identical.
        dicWhere.Add("Tipo_Doc", 14)
        Dim dicDocCb As Dictionary(Of String, DocumentoCbTable)
        dicDocCb = context.List(dicWhere, dicOrderBy, Nothing)
        If IsNothing(dicDocCb) Then Return Nothing

        dicWhere.Item("Tipo_Doc") = 17
        Dim dicDocCbTemp As Dictionary(Of String, DocumentoCbTable)
        dicDocCbTemp = context.List(dicWhere, dicOrderBy, Nothing)
        If IsNothing(dicDocCbTemp) Then Return Nothing

        dicWhere.Item("Tipo_Doc") = 18
        Dim dicDocCbTemp2 As Dictionary(Of String, DocumentoCbTable)
        dicDocCbTemp2 = context.List(dicWhere, dicOrderBy, Nothing)
        If IsNothing(dicDocCbTemp2) Then Return Nothing

        ' Dictionary.Add throws ArgumentException on a repeated key, so the merge requires the
        ' three result sets never to share a key.
        Dim dicDocCbNew As New Dictionary(Of String, DocumentoCbTable)

        ' Types 17 and 18 are added before type 14, so the merged dictionary is filled in the
        ' order 17, 18, 14 rather than in the order queried.
        For Each keyval As KeyValuePair(Of String, DocumentoCbTable) In dicDocCbTemp
            dicDocCbNew.Add(keyval.Key, keyval.Value)
        Next

        For Each keyval As KeyValuePair(Of String, DocumentoCbTable) In dicDocCbTemp2
            dicDocCbNew.Add(keyval.Key, keyval.Value)
        Next

        For Each keyval As KeyValuePair(Of String, DocumentoCbTable) In dicDocCb
            dicDocCbNew.Add(keyval.Key, keyval.Value)
        Next

        Return dicDocCbNew


    End Function

    ''' <summary>
    ''' Returns ISNULL(NaoReconciliado, 0) from the newest PagamentoAutoFornCbTable row, meaning the
    ''' highest Codigo_Auto, whose Cod_Fornecedor equals Codigo_Manual and whose PaymentStatus is
    ''' not 'A'. It returns 0.0 when the guard fails, -1 after logging when ExecuteScalar reports
    ''' failure, and otherwise the scalar converted with CDbl.
    ''' </summary>
    Public Function GetCredito() As Double
        ' This guard also requires EntityId2 and Codigo_Manual, because Codigo_Manual supplies the
        ' query parameter.
        If IsNothing(EntityId) Or IsNothing(EntityId2) Or IsNothing(Codigo_Manual) Or IsNothing(EntityLastDatabaseLoad) Or EntityIsDeleted Then Return 0.0
        ' The parameter's SqlDbType is derived through GetDBType from the declared type of the
        ' Codigo_Manual property.
        Dim dbType As SqlDbType = GetDBType(Me.GetPropertyType("Codigo_Manual"))
        Dim lstSqlParams As New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim sql As String
        Dim result As Object
        Dim success As Boolean
        Dim tabPagFornCB As New PagamentoAutoFornCbTable(ModelContext, Nothing, Nothing)
        ' Created only to supply TableName for the FROM clause.
        tabPagFornCB.Init()
        ' The table name is concatenated into the SQL text, while the code is passed as the
        ' @Codigo_Manual parameter. TOP(1) with ORDER BY Codigo_Auto DESC selects the latest
        ' matching row. ISNULL turns a NULL NaoReconciliado into 0.
        sql = "SELECT TOP(1) ISNULL(NaoReconciliado, 0) FROM " & tabPagFornCB.TableName & " WHERE PaymentStatus <> 'A' AND Cod_Fornecedor = @Codigo_Manual ORDER BY Codigo_Auto DESC"
        ' Codigo_Manual is registered in TableFieldTextSizes with 10, so this branch runs and the
        ' parameter is created with size 10.
        If Me.TableFieldTextSizes.ContainsKey("Codigo_Manual") Then
            lstSqlParams.Add(New SqlClient.SqlParameter("@Codigo_Manual", dbType, Me.TableFieldTextSizes.Item("Codigo_Manual")), Codigo_Manual)
        Else
            lstSqlParams.Add(New SqlClient.SqlParameter("@Codigo_Manual", dbType), Codigo_Manual)
            If Me.TableFieldTextSizes.ContainsKey("Codigo_Manual") Then
                lstSqlParams.First.Key.Precision = Math.Truncate(Me.TableFieldDecimalSizes.Item("Codigo_Manual"))
                lstSqlParams.First.Key.Scale = Me.TableFieldDecimalSizes.Item("Codigo_Manual") - Math.Truncate(Me.TableFieldDecimalSizes.Item("Codigo_Manual"))
            End If
        End If

        ' The outcome comes back in success rather than as an exception, so the method checks it
        ' before using result.
        result = ModelContext.ExecuteScalar(sql, lstSqlParams, success)
        If Not success Then
            ModelContext.LogException(ModelContext.LastException)
            ' -1 marks a query failure, which keeps it apart from the 0.0 returned by the guard
            ' and the 0 of a row whose NaoReconciliado is NULL.
            Return -1
        End If
        ' If ExecuteScalar returns Nothing because no row matched, CDbl gives 0. A DBNull would
        ' make CDbl throw, and ISNULL in the query prevents that for a matched row.
        Return CDbl(result)
    End Function

    Public Overrides Function Clone() As Object
        Throw New NotImplementedException
    End Function
End Class
End Namespace
