Namespace Model
''' <summary>
''' Document header stored in the "documento_cb" table, keyed by Codigo_Auto with the document code
''' (Codigo) as the second key. Built on the pattern of DocFinalCbTable, the header that a document
''' becomes once it is final, from the DOCUMENTO_CB columns and the members its callers use.
''' </summary>
Partial Public Class DocumentoCbTable
    Inherits AbstractEntity

#Region "Enums"
    ''' <summary>
    ''' Document types, valued by the Codigo_Auto of their row in TIPOS_DOCUMENTOS (the Tipo_Doc
    ''' column of a header).
    ''' </summary>
    Public Enum TipoDocumento As Integer
        ''' <summary>
        ''' Members are not in numeric order, so read them by value. TipoDocumentosCliente,
        ''' TipoDocumentosFornecedor, TipoDocumentosEmissao, TipoDocumentosPrecos and the tax
        ''' authority translator hold these values as integers or keys. The stock TipoDoc enum
        ''' reuses three of them, and its own codes 47 to 56 all lie above the highest value here,
        ''' 45.
        ''' </summary>
        FaturaCliente = 1
        ''' <summary>
        ''' Both production order types map to NE in the tax authority translator but are not in
        ''' TipoDocumentosEmissao. GetDocFinalCb therefore gives them an empty final record, not
        ''' Nothing, when no final row exists.
        ''' </summary>
        OrdemProducaoManualCliente = 4
        OrcamentoCliente = 12
        OrdemProducaoAutomaticaCliente = 3
        NotaDebitoCliente = 10
        GuiaRemesaCliente = 7
        GuiaTransporteCliente = 8
        GuiaTransporteInternacionalCliente = 9
        NotaCreditoCliente = 11
        FaturaSimplificadaCliente = 13
        NotaCreditoFornecedor = 18
        GuiaDevolucaoFornecedor = 20
        Encomenda_Fornecedor = 23
        GuiaMovimentacaoAtivosPropriosFornecedor = 15
        GuiaDevolucaoCliente = 19
        FaturaAdiantamentoCliente = 31
        NotaCreditoAdiantamentoCliente = 32
        FaturaReciboCliente = 45
        ''' <summary>
        ''' NotaStock and PagamentoCliente are absent from TipoDocumentosCliente, so GetCliente
        ''' returns Nothing for them. PagamentoCliente appears in the translator (as RC) but not
        ''' among the issued or priced types.
        ''' </summary>
        NotaStock = 33
        PagamentoCliente = 26
    End Enum

    ''' <summary>
    ''' The types whose Cod_Cliente holds a customer code.
    ''' </summary>
    Public Shared ReadOnly TipoDocumentosCliente As List(Of Integer) = New List(Of Integer) From {
        TipoDocumento.FaturaCliente, TipoDocumento.OrdemProducaoManualCliente, TipoDocumento.OrcamentoCliente,
        TipoDocumento.OrdemProducaoAutomaticaCliente, TipoDocumento.NotaDebitoCliente, TipoDocumento.GuiaRemesaCliente,
        TipoDocumento.GuiaTransporteCliente, TipoDocumento.GuiaTransporteInternacionalCliente, TipoDocumento.NotaCreditoCliente,
        TipoDocumento.FaturaSimplificadaCliente, TipoDocumento.GuiaDevolucaoCliente, TipoDocumento.FaturaAdiantamentoCliente,
        TipoDocumento.NotaCreditoAdiantamentoCliente, TipoDocumento.FaturaReciboCliente, 5, 6}

    ''' <summary>
    ''' The types whose Cod_Cliente holds a supplier code.
    ''' </summary>
    Public Shared ReadOnly TipoDocumentosFornecedor As List(Of Integer) = New List(Of Integer) From {
        TipoDocumento.NotaCreditoFornecedor, TipoDocumento.GuiaDevolucaoFornecedor, TipoDocumento.Encomenda_Fornecedor,
        TipoDocumento.GuiaMovimentacaoAtivosPropriosFornecedor, LetraDocumento.FaturaCompraConsumo, LetraDocumento.GuiaRemessa, 17, 21, LetraDocumento.GuiasTransporteFornecedor, LetraDocumento.FaturaCompraConsumoRecibo, 25}
#End Region

#Region "Properties"
    ''' <summary>
    ''' Backing field for Codigo_Auto. Outside code can only read it; only this class and its
    ''' subclasses can assign it.
    ''' </summary>
    Private _Codigo_Auto As Long

    ''' <summary>
    ''' The setter is Protected because the database assigns this value (TableIsKeyAuto).
    ''' </summary>
    Public Property Codigo_Auto As Long
        Get
            Return _Codigo_Auto
        End Get
        Protected Set(ByVal value As Long)
            _Codigo_Auto = value
        End Set
    End Property

    ''' <summary>
    ''' Either a definitive code such as "FT A/15", built by BuildCode, or a temporary one built
    ''' from TmpAbrv. It is the second key and is limited to 20 characters, the same width as the
    ''' VarChar(20) parameters that CheckIfCodeExists and UpdateDocumentsTempCode bind for codes.
    ''' </summary>
    Public Property Codigo As String
    Public Property Data_Pedido As Date?
    Public Property Data_Entrega As Date?
    Public Property Requisicao As String
    ''' <summary>
    ''' Properties given an initial value (0 or False, here and below) start a new header with that
    ''' value. Those without one stay Nothing until they are loaded or set.
    ''' </summary>
    Public Property Area_Total As Decimal? = 0
    Public Property N_Linhas As Integer? = 0
    Public Property Total_PC As Integer? = 0
    Public Property Modificado As String
    Public Property Nome_Cliente As String
    Public Property CBarras As String
    Public Property Peso_Total As Decimal? = 0
    Public Property OPrinted As Boolean? = False
    Public Property Valor_Base As Decimal? = 0
    Public Property Descontos As Decimal? = 0
    Public Property CstTransp As Decimal? = 0
    Public Property ValorTotal As Decimal? = 0
    Public Property ValorIva As Decimal? = 0
    Public Property AgrvEnergetico As Decimal? = 0
    Public Property GrandTotal As Decimal? = 0
    Public Property Desconto_PP As Boolean? = False
    Public Property PercentDescontoPP As Decimal? = 0
    Public Property ValorDescPP As Decimal? = 0
    Public Property PercentDescontoGlobal As Decimal? = 0
    Public Property DescontosGlobais As Boolean? = False
    Public Property DataEmissao As Date?
    Public Property CodRecibo As String
    Public Property Export_GRM As Boolean? = False
    Public Property Export_GT As Boolean?
    Public Property Export_GTO As Boolean?
    Public Property Export_OP As Boolean?
    Public Property Export_OPNC As Boolean?
    Public Property Export_OPM As Boolean?
    Public Property Total_VD As Integer?
    Public Property Cod_Obra As String
    Public Property Viatura As String
    Public Property Local_Carga As String
    Public Property Local_Descarga As String
    Public Property Data_Carga As Date?
    Public Property Hora_Carga As String
    Public Property Nome As String
    Public Property Morada As String
    Public Property Localidade As String
    Public Property Cod_Postal As String
    Public Property Cidade As String
    Public Property Pais As String
    Public Property Mesmo_Destino As Boolean?
    ''' <summary>
    ''' Decides how Cod_Cliente is read (GetCliente or GetFornecedor) and which TiposDocumentosTable
    ''' row supplies the abbreviation and counter for codes. It is also the DocTypeID used to find
    ''' the ATCUD validation code. When it is Nothing, GetEmissaoNextCode2 and BuildDocumentHash2
    ''' return Nothing, while GetLastDataEmissao and BuildATCUD query with 0.
    ''' </summary>
    Public Property Tipo_Doc As Integer?
    Public Property Export_FT As Boolean?
    ''' <summary>
    ''' Holds a user name, a colon, then further text. GetUserCriado reads the part before the first
    ''' colon. GetDateCriado tries to parse the part after it as a date, falling back to its first
    ''' ten characters.
    ''' </summary>
    Public Property Criado As String
    Public Property Export_ORC As Boolean?
    Public Property Export_OPMT As Boolean?
    Public Property Export_NTD As Boolean?
    Public Property Export_NTC As Boolean?
    Public Property Export_VND As Boolean?
    Public Property Pronto As Boolean? = False
    Public Property Executing As Boolean? = False
    Public Property Optimizado As Boolean? = False
    Public Property AreaOptz As Decimal? = 0
    ''' <summary>
    ''' Holds a customer code or a supplier code depending on Tipo_Doc, up to 10 characters. A blank
    ''' value makes GetCliente or GetFornecedor return a fresh initialised record instead of
    ''' Nothing.
    ''' </summary>
    Public Property Cod_Cliente As String
    Public Property Export_DEV As Boolean? = False
    Public Property Export_EMP As Boolean? = False
    Public Property Export_ENC As Boolean? = False
    Public Property Liquidado As Boolean? = False
    Public Property CodDocFor As String
    Public Property DataDocFor As Date?
    Public Property ExportCont As Boolean? = False
    ''' <summary>
    ''' LastIssuedNumber and GetLastDataEmissao consider only rows with Emitir = 1. GetDocFinalCb
    ''' returns Nothing, rather than an empty record, when a document with Emitir set and of an
    ''' issued type has no final record.
    ''' </summary>
    Public Property Emitir As Boolean?
    Public Property Area_Total_Optz As Decimal? = 0
    Public Property Peso_Total_Optz As Decimal? = 0
    Public Property Observacoes As String
    Public Property Export_NC As Boolean? = False
    Public Property CodGRM As String
    Public Property CodFT As String
    Public Property CodGT As String
    Public Property CodGTO As String
    Public Property CodOP As String
    Public Property CodOPNC As String
    Public Property CodOPM As String
    Public Property CodOrc As String
    Public Property CodOPMT As String
    Public Property CodNTD As String
    Public Property CodNTC As String
    Public Property CodVND As String
    Public Property CodDEV As String
    Public Property CodEMP As String
    Public Property CodENC As String
    Public Property Cod_NC As String
    Public Property Total_ML As Decimal? = 0
    Public Property Data_Conclusao As Date?
    Public Property Export_FT_FC As Boolean? = False
    Public Property CodFT_FC As String
    Public Property Export_GRM_FC As Boolean? = False
    Public Property CodGRM_FC As String
    Public Property Export_GT_FC As Boolean? = False
    Public Property CodGT_FC As String
    Public Property Export_GTO_FC As Boolean? = False
    Public Property CodGTO_FC As String
    Public Property Export_VND_FC As Boolean? = False
    Public Property CodVND_FC As String
    ''' <summary>
    ''' Defaults to "N"; the column holds a single character.
    ''' </summary>
    Public Property InvoiceStatus As String = "N"
    ''' <summary>
    ''' Filled from BuildDocumentHash2's Base64 signature. VerifyHash accepts only a 172-character
    ''' value, which is the Base64 length of a 128-byte signature: 43 padded groups of 3 bytes, 4
    ''' characters each. BuildDocumentHash2 reads the previous number's Hash to chain the next one
    ''' and fails when that Hash is Nothing.
    ''' </summary>
    Public Property Hash As String
    Public Property HashControl As String
    Public Property Contencioso As Boolean? = False
    Public Property VPendente As Decimal? = 0
    Public Property DataVencimento As Date?
    Public Property Export_XML As Boolean? = False
    Public Property intNumero As Long?
    Public Property InEdit As Boolean?
    Public Property Vendedor As Integer?
    Public Property DataPago As Date?
    Public Property PagoPor As String
    Public Property CodPagamento As String
    Public Property Taxa_Iva As String
    Public Property Cond_Pagamento As String
    Public Property RIsencao As String
    Public Property NIF As String
    Public Property TipoDespesa As String
    Public Property SentAT As Boolean? = False
    ''' <summary>
    ''' When blank or Nothing, BuildCode uses the current year as the series. BuildATCUD matches
    ''' this value against SerialDocType.SerialCode, sending Nothing as an empty string.
    ''' </summary>
    Public Property Serie As String
    Public Property ATDocCodeID As String = "VAZIO"
    Public Property Percent_Retencao As Decimal? = 0
    Public Property Valor_Retencao As Decimal? = 0
    ''' <summary>
    ''' Written into the hash text, with any comma in its ToString replaced by a dot, so under a
    ''' comma-decimal culture 12,50 becomes 12.50. BuildDocumentHash2 returns Nothing when this
    ''' value is Nothing.
    ''' </summary>
    Public Property Total_Sem_Retencao As Decimal? = 0
    Public Property EstOrcamento As String
    Public Property Cod_Contacto As String
    Public Property Referencia_MB As String
    Public Property Cambio As Decimal?
    Public Property Moeda As String
    Public Property MoedaSec As String
    Public Property Zona_Cliente As Integer?
    Public Property IMG As String
    ''' <summary>
    ''' The signed text, up to 255 characters. BuildDocumentHash2 hands it back through its ByRef
    ''' argument. VerifyHash rejects it when it is shorter than 40 characters after trimming.
    ''' </summary>
    Public Property HashText As String
    Public Property RSHA1 As String
    Public Property Export_FTA As Boolean? = False
    Public Property CodFTA As String
    Public Property Export_NTCA As Boolean? = False
    Public Property CodNTCA As String
    Public Property GrandTotal3D As Decimal? = 0
    Public Property DownPaymentHeaderID As Integer?
    Public Property DownPaymentHeaderCode As Integer?
    Public Property DownPaymentBodyID As Long?
    ''' <summary>
    ''' Built by BuildATCUD as validation code, "-" and the number, for example "0-15" while the
    ''' series line has no code yet.
    ''' </summary>
    Public Property ATCUD As String
    Public Property TempCode As String
    Public Property AddressTo_Name As String
    Public Property AddressTo_Detail As String
    Public Property AddressTo_City As String
    Public Property AddressTo_PostalCode As String
    Public Property AddressTo_Country As String
    Public Property CodFR As String
    Public Property Export_FR As Boolean?
    Public Property Extenso As String
    Public Property BLOQUEIA_EXPORTACOES As Boolean?
    Public Property Data_Inicio As Date?
    Public Property InEditUser As String
    Public Property InEditDev As String
    Public Property InEditDateTime As Date?
#End Region

#Region "Constructors"
    ''' <summary>
    ''' id is the Codigo_Auto and id2 the Codigo. Passing only id2, as BuildDocumentHash2 does with
    ''' the previous number's code, lets Refresh find a header by its code.
    ''' </summary>
    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub
#End Region

#Region "Table MetaSetup"
    ''' <summary>
    ''' Describes the table to AbstractEntity. Codigo_Auto is the database-generated key and Codigo
    ''' the second key, so a header can be found either by number or by code.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        TableName = "documento_cb"
        TableKey = "Codigo_Auto"
        TableKey2 = "Codigo"
        TableIsKeyAuto = True

        'Add Table Field Text Sizes
        TableFieldTextSizes.Add("Codigo", 20)
        TableFieldTextSizes.Add("Cod_Cliente", 10)
        TableFieldTextSizes.Add("Requisicao", 100)
        TableFieldTextSizes.Add("Modificado", 50)
        TableFieldTextSizes.Add("Observacoes", 500)
        TableFieldTextSizes.Add("Nome_Cliente", 100)
        TableFieldTextSizes.Add("CBarras", 100)
        TableFieldTextSizes.Add("CodRecibo", 20)
        TableFieldTextSizes.Add("CodGRM", 100)
        TableFieldTextSizes.Add("CodFT", 100)
        TableFieldTextSizes.Add("CodGT", 100)
        TableFieldTextSizes.Add("CodGTO", 100)
        TableFieldTextSizes.Add("CodOP", 100)
        TableFieldTextSizes.Add("CodOPNC", 100)
        TableFieldTextSizes.Add("CodOPM", 100)
        TableFieldTextSizes.Add("Cod_Obra", 20)
        TableFieldTextSizes.Add("Viatura", 12)
        TableFieldTextSizes.Add("Local_Carga", 50)
        TableFieldTextSizes.Add("Local_Descarga", 50)
        TableFieldTextSizes.Add("Hora_Carga", 5)
        TableFieldTextSizes.Add("Nome", 100)
        TableFieldTextSizes.Add("Morada", 160)
        TableFieldTextSizes.Add("Localidade", 100)
        TableFieldTextSizes.Add("Cod_Postal", 15)
        TableFieldTextSizes.Add("Cidade", 100)
        TableFieldTextSizes.Add("Pais", 50)
        TableFieldTextSizes.Add("Criado", 50)
        TableFieldTextSizes.Add("CodOrc", 100)
        TableFieldTextSizes.Add("CodOPMT", 100)
        TableFieldTextSizes.Add("CodNTD", 100)
        TableFieldTextSizes.Add("CodNTC", 100)
        TableFieldTextSizes.Add("CodVND", 100)
        TableFieldTextSizes.Add("CodDEV", 100)
        TableFieldTextSizes.Add("CodEMP", 100)
        TableFieldTextSizes.Add("CodENC", 100)
        TableFieldTextSizes.Add("CodDocFor", 50)
        TableFieldTextSizes.Add("Cod_NC", 100)
        TableFieldTextSizes.Add("CodFT_FC", 100)
        TableFieldTextSizes.Add("CodGRM_FC", 100)
        TableFieldTextSizes.Add("CodGT_FC", 100)
        TableFieldTextSizes.Add("CodGTO_FC", 100)
        TableFieldTextSizes.Add("CodVND_FC", 100)
        TableFieldTextSizes.Add("InvoiceStatus", 1)
        TableFieldTextSizes.Add("Hash", 200)
        TableFieldTextSizes.Add("HashControl", 50)
        TableFieldTextSizes.Add("RIsencao", 150)
        TableFieldTextSizes.Add("NIF", 20)
        TableFieldTextSizes.Add("Serie", 50)
        TableFieldTextSizes.Add("ATDocCodeID", 200)
        TableFieldTextSizes.Add("Moeda", 3)
        TableFieldTextSizes.Add("MoedaSec", 3)
        TableFieldTextSizes.Add("Cond_Pagamento", 100)
        TableFieldTextSizes.Add("HashText", 255)
        TableFieldTextSizes.Add("RSHA1", 40)
        TableFieldTextSizes.Add("CodFTA", 100)
        TableFieldTextSizes.Add("CodNTCA", 100)
        TableFieldTextSizes.Add("ATCUD", 100)
        TableFieldTextSizes.Add("TempCode", 20)
        TableFieldTextSizes.Add("TaxCountryRegion", 5)
        TableFieldTextSizes.Add("TaxCode", 10)
        TableFieldTextSizes.Add("AddressTo_Name", 100)
        TableFieldTextSizes.Add("AddressTo_Detail", 160)
        TableFieldTextSizes.Add("AddressTo_City", 100)
        TableFieldTextSizes.Add("AddressTo_PostalCode", 16)
        TableFieldTextSizes.Add("AddressTo_Country", 2)
        TableFieldTextSizes.Add("CodFR", 100)
        TableFieldTextSizes.Add("Extenso", 128)
        TableFieldTextSizes.Add("PagoPor", 255)
        TableFieldTextSizes.Add("CodPagamento", 255)
        TableFieldTextSizes.Add("Taxa_Iva", 255)
        TableFieldTextSizes.Add("TipoDespesa", 255)
        TableFieldTextSizes.Add("EstOrcamento", 255)
        TableFieldTextSizes.Add("Cod_Contacto", 255)
        TableFieldTextSizes.Add("Referencia_MB", 255)
        TableFieldTextSizes.Add("IMG", 255)
        TableFieldTextSizes.Add("InEditUser", 50)
        TableFieldTextSizes.Add("InEditDev", 100)

        'Add Table Field Decimal Sizes
        TableFieldDecimalSizes.Add("Area_Total", 10.2D)
        TableFieldDecimalSizes.Add("Peso_Total", 18.2D)
        TableFieldDecimalSizes.Add("Valor_Base", 18.3D)
        TableFieldDecimalSizes.Add("Descontos", 18.3D)
        TableFieldDecimalSizes.Add("CstTransp", 18.3D)
        TableFieldDecimalSizes.Add("ValorTotal", 18.3D)
        TableFieldDecimalSizes.Add("ValorIva", 18.3D)
        TableFieldDecimalSizes.Add("AgrvEnergetico", 18.3D)
        TableFieldDecimalSizes.Add("GrandTotal", 18.3D)
        TableFieldDecimalSizes.Add("PercentDescontoPP", 18.2D)
        TableFieldDecimalSizes.Add("ValorDescPP", 18.3D)
        TableFieldDecimalSizes.Add("PercentDescontoGlobal", 18.2D)
        TableFieldDecimalSizes.Add("AreaOptz", 18.3D)
        TableFieldDecimalSizes.Add("Area_Total_Optz", 18.2D)
        TableFieldDecimalSizes.Add("Peso_Total_Optz", 18.2D)
        TableFieldDecimalSizes.Add("Total_ML", 18.3D)
        TableFieldDecimalSizes.Add("VPendente", 18.3D)
        TableFieldDecimalSizes.Add("Percent_Retencao", 18.2D)
        TableFieldDecimalSizes.Add("Valor_Retencao", 18.2D)
        TableFieldDecimalSizes.Add("Total_Sem_Retencao", 18.2D)
        TableFieldDecimalSizes.Add("Cambio", 18.3D)
        TableFieldDecimalSizes.Add("GrandTotal3D", 18.3D)
    End Sub
#End Region

#Region "Custom Methods"
    ''' <summary>
    ''' Splits a document code such as "FT A/15" into Type ("FT"), Serie ("A") and Number (15).
    ''' Returns Nothing when the code has no space before the series or no "/" before a number.
    ''' </summary>
    Public Shared Function SplitCode(ByVal code As String) As Dictionary(Of String, Object)
        ' A Nothing result makes CodeNumber and LastIssuedNumber return 0, so a malformed code
        ' counts as number 0.
        If IsNothing(code) Then Return Nothing
        Dim text As String = code.Trim
        Dim space As Integer = text.IndexOf(" ")
        ' The first space ends the type and the last slash starts the number. The series is
        ' everything between them and may itself hold spaces or slashes: "FT A B/3" gives the
        ' series "A B".
        Dim slash As Integer = text.LastIndexOf("/")
        ' space is -1 when there is no space, and it cannot be 0 after Trim. slash is -1 when
        ' there is no slash. A slash that comes before the first space also fails this test.
        If space < 1 Or slash < space Then Return Nothing
        Dim number As Integer
        ' Integer.TryParse also accepts a sign, so "FT A/-2" yields -2. CheckCodeNumberSequenceMin
        ' and CheckCodeNumberSequenceMax both reject numbers below 1.
        If Not Integer.TryParse(text.Substring(slash + 1), number) Then Return Nothing
        Dim parts As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        parts.Add("Type", text.Substring(0, space))
        ' For "FT A/15", space is 2 and slash is 4, so the series is Substring(3, 4 - 2 - 1), one
        ' character, "A". For "FT /5" the length is 0 and the series is empty.
        parts.Add("Serie", text.Substring(space + 1, slash - space - 1))
        parts.Add("Number", number)
        Return parts
    End Function

    ''' <summary>
    ''' Returns Nothing for an entity never loaded or deleted, for a type outside
    ''' TipoDocumentosCliente, and when the code fails to load. A blank code yields a new
    ''' initialised customer instead, so Nothing does not mean that no customer is set.
    ''' </summary>
    Public Function GetCliente() As ClientesTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        ' Cod_Cliente is treated as a customer code only for the types in
        ' DocumentoCbTable.TipoDocumentosCliente. Other types return Nothing.
        If IsNothing(Me.Tipo_Doc) OrElse Not DocumentoCbTable.TipoDocumentosCliente.Contains(Me.Tipo_Doc.Value) Then Return Nothing

        Dim clienteId As String = If(IsNothing(Me.Cod_Cliente), "", Me.Cod_Cliente)
        ' Built first with the code as second key. For a blank code it is replaced by an unkeyed
        ' record below.
        Dim myCliente As ClientesTable = New ClientesTable(MyBase.ModelContext, Nothing, clienteId)

        If clienteId.Trim = "" Then
            myCliente = New ClientesTable(MyBase.ModelContext, Nothing, Nothing)
            myCliente.Init()
            Return myCliente
        ElseIf myCliente.Refresh() = False Then
            Return Nothing
        End If

        Return myCliente
    End Function
    ''' <summary>
    ''' Same pattern as GetCliente, gated by TipoDocumentosFornecedor. For a type in neither list,
    ''' both methods return Nothing.
    ''' </summary>
    Public Function GetFornecedor() As FornecedoresTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        ' For supplier document types, the same Cod_Cliente field holds the supplier code.
        If IsNothing(Me.Tipo_Doc) OrElse Not DocumentoCbTable.TipoDocumentosFornecedor.Contains(Me.Tipo_Doc.Value) Then Return Nothing

        Dim clienteId As String = If(IsNothing(Me.Cod_Cliente), "", Me.Cod_Cliente)
        Dim myFornec As FornecedoresTable = New FornecedoresTable(MyBase.ModelContext, Nothing, clienteId)

        If clienteId.Trim = "" Then
            myFornec = New FornecedoresTable(MyBase.ModelContext, Nothing, Nothing)
            myFornec.Init()
            Return myFornec
        ElseIf myFornec.Refresh() = False Then
            Return Nothing

        End If

        Return myFornec
    End Function

    ''' <summary>
    ''' Looks payment conditions up with Cond_Pagamento as second key. Unlike the customer and
    ''' supplier lookups, it does not depend on Tipo_Doc.
    ''' </summary>
    Public Function GetCondPagamento() As CondPagamentoTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing

        Dim myCondPagID As String = If(IsNothing(Me.Cond_Pagamento), "", Me.Cond_Pagamento)
        Dim myCondPag As CondPagamentoTable = New CondPagamentoTable(MyBase.ModelContext, Nothing, myCondPagID)

        If myCondPagID.Trim = "" Then
            myCondPag = New CondPagamentoTable(MyBase.ModelContext, Nothing, Nothing)
            myCondPag.Init()
            Return myCondPag
        ElseIf myCondPag.Refresh() = False Then
            Return Nothing
        End If

        Return myCondPag
    End Function

    Public Function GetPais() As PaisesTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing

        Dim myPaisID As String = If(IsNothing(Me.Pais), "", Me.Pais)
        ' Country and currency are looked up by their first key. The other lookups in this file
        ' pass the code as the second key.
        Dim myPais As PaisesTable = New PaisesTable(MyBase.ModelContext, myPaisID, Nothing)

        If myPaisID.Trim = "" Then
            myPais = New PaisesTable(MyBase.ModelContext, Nothing, Nothing)
            myPais.Init()
            Return myPais
        ElseIf myPais.Refresh() = False Then
            Return Nothing
        End If

        Return myPais
    End Function

    Public Function GetTipoMoeda() As TipoMoedaTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing

        Dim MoedaID As String = If(IsNothing(Me.Moeda), "", Me.Moeda)
        Dim myMoeda As TipoMoedaTable = New TipoMoedaTable(MyBase.ModelContext, MoedaID, Nothing)

        If MoedaID.Trim = "" Then
            myMoeda = New TipoMoedaTable(MyBase.ModelContext, Nothing, Nothing)
            myMoeda.Init()
            Return myMoeda
        ElseIf myMoeda.Refresh() = False Then
            Return Nothing
        End If

        Return myMoeda
    End Function

    Public Function GetTipoDocumento() As TiposDocumentosTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        ' Tipo_Doc is numeric and is turned into its string form to serve as the second key of
        ' TiposDocumentosTable.
        Dim myTiposDocId As String = If(IsNothing(Me.Tipo_Doc), "", Me.Tipo_Doc)
        ' GetEmissaoNextCode2 and BuildDocumentHash2 load the same table by first key, using the
        ' integer Tipo_Doc. Here the string form is passed as the second key instead.
        Dim myTipoDocumento As TiposDocumentosTable = New TiposDocumentosTable(MyBase.ModelContext, Nothing, myTiposDocId)

        If myTiposDocId.Trim = "" Then
            myTipoDocumento = New TiposDocumentosTable(MyBase.ModelContext, Nothing, Nothing)
            myTipoDocumento.Init()
            Return myTipoDocumento
        ElseIf myTipoDocumento.Refresh() = False Then
            Return Nothing
        End If

        Return myTipoDocumento
    End Function

    ''' <summary>
    ''' Returns Nothing when this header was never loaded or is deleted; otherwise it returns
    ''' whatever List returns. GetWorkLines, GetWorkLines2 and GetWorkLines3 pass a Nothing on.
    ''' HasGroupedExternalCode treats it as False and SumLines as a total of 0.
    ''' </summary>
    Public Function GetLines() As Dictionary(Of String, DocumentoLnTable)
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        Dim myContext As EntityContext(Of DocumentoLnTable) = New EntityContext(Of DocumentoLnTable)(MyBase.ModelContext, New DocumentoLnTable(MyBase.ModelContext, Nothing, Nothing))
        Dim myWhereCndts As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        ' Lines link to the header through their Codigo column, which holds this header's key
        ' value, not its text code. They come back ordered by Linha.
        myWhereCndts.Add("Codigo", Me.EntityId)
        Dim mySortCndts As Dictionary(Of String, String) = New Dictionary(Of String, String)
        mySortCndts.Add("Linha", "ASC")
        Return myContext.List(myWhereCndts, mySortCndts, Nothing)
    End Function

    Public Function GetDocumentoBLines() As Dictionary(Of String, DocumentoBTable)
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        Dim myContext As EntityContext(Of DocumentoBTable) = New EntityContext(Of DocumentoBTable)(MyBase.ModelContext, New DocumentoBTable(MyBase.ModelContext, Nothing, Nothing))
        Dim myWhereCndts As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        ' Same link as GetLines, ordered by Codigo_Auto.
        myWhereCndts.Add("Codigo", Me.EntityId)
        Dim mySortCndts As Dictionary(Of String, String) = New Dictionary(Of String, String)
        mySortCndts.Add("Codigo_Auto", "ASC")
        Return myContext.List(myWhereCndts, mySortCndts, Nothing)
    End Function

    ''' <summary>
    ''' Criado holds a user name followed by ":" and further text, and the part before the first
    ''' colon is returned trimmed. Example: "user1: x" gives IndexOf 5, InStr 6 and Substring(0, 5),
    ''' which is "user1". Returns Nothing when the trimmed text has 3 characters or fewer, or when
    ''' the colon is at index 0 or 1.
    ''' </summary>
    Public Function GetUserCriado() As String
        ' Unlike the other lookups, this one also requires Codigo. It reads the part before the
        ' first colon, whereas GetDateCriado reads the part after it.
        If IsNothing(Me.EntityId) Or IsNothing(Me.Codigo) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Or IsNothing(Me.Criado) Then Return Nothing

        ' "ab:" trimmed has 3 characters and fails the length test, even though its colon is at
        ' index 2. "ab: x" passes and gives "ab".
        If Me.Criado.Trim.Length > 3 AndAlso Me.Criado.IndexOf(":") > 1 Then
            Return Trim(Me.Criado.Substring(0, InStr(Me.Criado, ":") - 1))
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Same parsing as GetUserCriado, applied to Modificado.
    ''' </summary>
    Public Function GetUserModificado() As String
        ' Returns Nothing when Codigo is Nothing, even if Modificado is set.
        If IsNothing(Me.EntityId) Or IsNothing(Me.Codigo) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Or IsNothing(Me.Modificado) Then Return Nothing

        If Me.Modificado.Trim.Length > 3 AndAlso Me.Modificado.IndexOf(":") > 1 Then
            Return Trim(Me.Modificado.Substring(0, InStr(Me.Modificado, ":") - 1))
        End If

        Return Nothing
    End Function


#End Region

    ''' <summary>
    ''' MemberwiseClone makes a shallow copy. The properties declared here are strings and value
    ''' types, so changing them on the copy leaves the original untouched. Any reference-typed state
    ''' held by AbstractEntity is shared between the two.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Return Me.MemberwiseClone()
    End Function

End Class
End Namespace
