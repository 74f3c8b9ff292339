' Maps one header row of the docfinal_cb table onto an AbstractEntity and adds lookups, hash
' chaining and row signing on top of it. TableMetaSetup gives the base class the table name, both
' keys and the column sizes, which later size the SQL parameters. The Get* methods take a code
' from this row, build the related entity with it and load it through Refresh, or list child rows
' through an EntityContext. BuildDocumentHash joins the issue date, time, code, amount and the
' previous document's Hash from GetLastDocumentHash, then RSA-signs that text with SHA-1, and
' VerifyHash rebuilds the text and checks the stored signature. Sign and VerifySignature have SQL
' Server compute an SHA-1 digest over this row as XML, plus the RSHA1 values of earlier rows, then
' store it in RSHA1 or compare it with the value in memory.
Imports System.Security.Cryptography
Imports System.Text

Namespace Model
Partial Public Class DocFinalCbTable
    Inherits AbstractEntity

#Region "Properties"
    ''' <summary>
    ''' Backing field for the primary key. TableMetaSetup names Codigo_Auto as TableKey with
    ''' TableIsKeyAuto set. The Protected setter keeps code outside the class hierarchy from
    ''' assigning it.
    ''' </summary>
    Private _Codigo_Auto As Long

    Public Property Codigo_Auto As Long
        Get
            Return _Codigo_Auto
        End Get
        Protected Set(ByVal value As Long)
            _Codigo_Auto = value
        End Set
    End Property

    ''' <summary>
    ''' Second key (TableKey2), so New DocFinalCbTable(ctx, Nothing, code) finds a row by this text.
    ''' GetLastDocumentHash splits it with DocumentoCbTable.SplitCode into Type, Serie and Number.
    ''' BuildDocumentHash and VerifyHash return Nothing or False when it is Nothing or blank.
    ''' </summary>
    Public Property Codigo As String
    ''' <summary>
    ''' GetCliente uses this code as the key of a customer, and GetFornecedor uses it as the key of
    ''' a supplier. Tipo_Doc decides which of the two returns anything.
    ''' </summary>
    Public Property Cod_Cliente As String
    Public Property Data_Pedido As Date?
    Public Property Data_Entrega As Date?
    Public Property Requisicao As String
    ''' <summary>
    ''' Nullable totals with an initializer start at 0 or False on a new instance. Members without
    ''' one, such as Export_FT, start as Nothing.
    ''' </summary>
    Public Property Area_Total As Decimal? = 0
    Public Property N_Linhas As Integer? = 0
    Public Property Total_PC As Integer? = 0
    ''' <summary>
    ''' GetUserModificado returns the trimmed text before the first colon in this field.
    ''' </summary>
    Public Property Modificado As String
    Public Property Observacoes As String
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
    ''' <summary>
    ''' Required by BuildDocumentHash, which puts the date part in the hash text twice: once alone
    ''' and once with the time of day.
    ''' </summary>
    Public Property DataEmissao As Date?
    Public Property CodRecibo As String
    Public Property Export_GRM As Boolean? = False
    Public Property CodGRM As String
    Public Property Export_FT As Boolean?
    Public Property CodFT As String
    Public Property Export_GT As Boolean?
    Public Property CodGT As String
    Public Property Export_GTO As Boolean?
    Public Property CodGTO As String
    Public Property Export_OP As Boolean?
    Public Property CodOP As String
    Public Property Export_OPNC As Boolean?
    Public Property CodOPNC As String
    Public Property Export_OPM As Boolean?
    Public Property CodOPM As String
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
    ''' Decides whether GetCliente or GetFornecedor can return an entity, by membership in
    ''' DocumentoCbTable.TipoDocumentosCliente or TipoDocumentosFornecedor. GetTipoDocumento uses
    ''' the text form of this number as a key.
    ''' </summary>
    Public Property Tipo_Doc As Integer?
    ''' <summary>
    ''' GetUserCriado returns the trimmed text before the first colon in this field.
    ''' </summary>
    Public Property Criado As String
    Public Property CodOrc As String
    Public Property Export_ORC As Boolean?
    Public Property CodOPMT As String
    Public Property Export_OPMT As Boolean?
    Public Property CodNTD As String
    Public Property Export_NTD As Boolean?
    Public Property CodNTC As String
    Public Property Export_NTC As Boolean?
    Public Property CodVND As String
    Public Property Export_VND As Boolean?
    Public Property Pronto As Boolean? = False
    Public Property Executing As Boolean? = False
    Public Property Optimizado As Boolean? = False
    Public Property AreaOptz As Decimal? = 0
    Public Property CodDEV As String
    Public Property Export_DEV As Boolean? = False
    Public Property CodEMP As String
    Public Property Export_EMP As Boolean? = False
    Public Property CodENC As String
    Public Property Export_ENC As Boolean? = False
    Public Property Liquidado As Boolean? = False
    Public Property CodDocFor As String
    Public Property DataDocFor As Date?
    Public Property Vendedor As Integer?
    Public Property ExportCont As Boolean? = False
    Public Property Emitir As Boolean?
    Public Property Area_Total_Optz As Decimal? = 0
    Public Property Peso_Total_Optz As Decimal? = 0
    Public Property Cod_NC As String
    Public Property Export_NC As Boolean? = False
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
    ''' Starts as "N". The column size of 1 in TableMetaSetup limits it to a single character.
    ''' </summary>
    Public Property InvoiceStatus As String = "N"
    ''' <summary>
    ''' Base64 RSA signature from BuildDocumentHash. GetLastDocumentHash and VerifyHash accept only
    ''' 172 characters, which is the Base64 length of a 128-byte signature: 42 full 3-byte groups
    ''' plus 2 leftover bytes make 43 groups of 4 characters.
    ''' </summary>
    Public Property Hash As String
    Public Property HashControl As String
    Public Property Contencioso As Boolean? = False
    Public Property VPendente As Decimal? = 0
    Public Property DataVencimento As Date?
    Public Property Export_XML As Boolean? = False
    Public Property RIsencao As String
    Public Property NIF As String
    Public Property SentAT As Boolean? = False
    Public Property Serie As String
    Public Property ATDocCodeID As String = "VAZIO"
    Public Property Percent_Retencao As Decimal? = 0
    Public Property Valor_Retencao As Decimal? = 0
    ''' <summary>
    ''' Amount that goes into the hash text. Its text form has commas replaced by dots, so 123,45
    ''' under a comma-decimal culture becomes "123.45". BuildDocumentHash returns Nothing when this
    ''' is Nothing.
    ''' </summary>
    Public Property Total_Sem_Retencao As Decimal? = 0
    Public Property Cambio As Decimal?
    Public Property Moeda As String
    Public Property MoedaSec As String
    ''' <summary>
    ''' Not read by any method here. The document number used for hash chaining comes from splitting
    ''' Codigo instead.
    ''' </summary>
    Public Property intNumero As Long?
    Public Property Cond_Pagamento As String
    ''' <summary>
    ''' The exact text that was signed into Hash. VerifyHash requires at least 40 characters once
    ''' trimmed, and requires a binary-equal match with the rebuilt text.
    ''' </summary>
    Public Property HashText As String
    ''' <summary>
    ''' Forty upper-case hex characters set by Sign and compared by VerifySignature. SQL Server's
    ''' SHA-1 digest is 20 bytes, which is 40 hex digits. SUBSTRING from position 3 skips the first
    ''' two characters of the hex string returned by FN_VARBINTOHEXSTR.
    ''' </summary>
    Public Property RSHA1 As String
    Public Property Export_FTA As Boolean? = False
    Public Property CodFTA As String
    Public Property Export_NTCA As Boolean? = False
    Public Property CodNTCA As String
    Public Property GrandTotal3D As Decimal? = 0
    Public Property DownPaymentHeaderID As Integer?
    Public Property DownPaymentHeaderCode As Integer?
    Public Property DownPaymentBodyID As Long?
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
#End Region

#Region "Constructors"
    ''' <summary>
    ''' The first id is matched against TableKey (Codigo_Auto) and the second against TableKey2
    ''' (Codigo). Most lookups below pass Nothing first and a code second. GetPais and GetTipoMoeda
    ''' pass their code first.
    ''' </summary>
    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        MyBase.New(modelContext, id, id2)
    End Sub
#End Region

#Region "Table MetaSetup"
    Protected Overrides Sub TableMetaSetup()
        TableName = "docfinal_cb"
        TableKey = "Codigo_Auto"
        ' Text key used when an instance is built with id2. GetLastDocumentHash relies on it to
        ' load the previous document by its code.
        TableKey2 = "Codigo"
        TableIsKeyAuto = True

        'Add Table Field Text Sizes
        TableFieldTextSizes.Add("Codigo", 20)
        ' Text lengths per column name. Sign checks TableKey against this dictionary before the
        ' decimal one when it sizes @EntityId.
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
        ' One character, matching the "N" default of InvoiceStatus.
        TableFieldTextSizes.Add("InvoiceStatus", 1)
        ' Room for the 172-character Base64 signature stored in Hash.
        TableFieldTextSizes.Add("Hash", 200)
        TableFieldTextSizes.Add("HashControl", 50)
        TableFieldTextSizes.Add("RIsencao", 150)
        TableFieldTextSizes.Add("NIF", 20)
        TableFieldTextSizes.Add("Serie", 50)
        TableFieldTextSizes.Add("ATDocCodeID", 200)
        ' Three characters per currency code. GetTipoMoeda uses Moeda as a key.
        TableFieldTextSizes.Add("Moeda", 3)
        TableFieldTextSizes.Add("MoedaSec", 3)
        TableFieldTextSizes.Add("Cond_Pagamento", 100)
        TableFieldTextSizes.Add("HashText", 255)
        ' Exactly the 40 hex characters that Sign checks before storing RSHA1.
        TableFieldTextSizes.Add("RSHA1", 40)
        TableFieldTextSizes.Add("CodFTA", 100)
        TableFieldTextSizes.Add("CodNTCA", 100)
        ' ATCUD
        TableFieldTextSizes.Add("ATCUD", 100)
        'INI3D - Ins3DBpos
        TableFieldTextSizes.Add("TempCode", 20)
        'END3D
        ' VATCountryRegion
        TableFieldTextSizes.Add("TaxCountryRegion", 5)
        TableFieldTextSizes.Add("TaxCode", 10)

        ' Multiple Addresses
        TableFieldTextSizes.Add("AddressTo_Name", 100)
        TableFieldTextSizes.Add("AddressTo_Detail", 160)
        TableFieldTextSizes.Add("AddressTo_City", 100)
        TableFieldTextSizes.Add("AddressTo_PostalCode", 16)
        ' Two characters for the country of the delivery address.
        TableFieldTextSizes.Add("AddressTo_Country", 2)
        TableFieldTextSizes.Add("CodFR", 100)
        TableFieldTextSizes.Add("Extenso", 128)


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
        'INI3D - Ins3DBpos
        TableFieldDecimalSizes.Add("GrandTotal3D", 18.3D)
        'END3D
    End Sub
#End Region

#Region "Custom Methods"
    ''' <summary>
    ''' Returns the DocumentoCbTable whose second key equals this row's loaded second key
    ''' (EntityId2). A blank key gives a new, initialised, empty DocumentoCbTable instead of
    ''' Nothing. A key that fails to load gives Nothing, as does an entity that was never loaded or
    ''' is marked deleted.
    ''' </summary>
    Public Function GetDocumentoCb() As DocumentoCbTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        Dim myDocId As String = If(IsNothing(Me.EntityId2), "", Me.EntityId2)
        ' Built before the blank check, and replaced in the blank branch by an instance with no
        ' keys.
        Dim myContextTable As DocumentoCbTable = New DocumentoCbTable(MyBase.ModelContext, Nothing, myDocId)

        ' Trim makes a key of only spaces count as blank, so it gets the empty entity instead of a
        ' failing lookup.
        If myDocId.Trim = "" Then
            myContextTable = New DocumentoCbTable(MyBase.ModelContext, Nothing, Nothing)
            myContextTable.Init()
            Return myContextTable
        ElseIf myContextTable.Refresh = False Then
            Return Nothing
        End If

        Return myContextTable
    End Function
    ''' <summary>
    ''' Returns a customer only when Tipo_Doc is listed in DocumentoCbTable.TipoDocumentosCliente;
    ''' any other type, or a null type, gives Nothing. Cod_Cliente is the customer's second key. A
    ''' blank code gives an initialised empty customer, and a failed load gives Nothing.
    ''' </summary>
    Public Function GetCliente() As ClientesTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        ' OrElse keeps Tipo_Doc.Value from being read when Tipo_Doc is Nothing.
        If IsNothing(Me.Tipo_Doc) OrElse Not DocumentoCbTable.TipoDocumentosCliente.Contains(Me.Tipo_Doc.Value) Then Return Nothing

        Dim clienteId As String = If(IsNothing(Me.Cod_Cliente), "", Me.Cod_Cliente)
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
    ''' Same pattern as GetCliente, but for documents whose Tipo_Doc is in TipoDocumentosFornecedor.
    ''' Cod_Cliente is then read as a supplier key, so a single column serves both kinds of
    ''' counterpart.
    ''' </summary>
    Public Function GetFornecedor() As FornecedoresTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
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
    ''' Loads the payment condition named in Cond_Pagamento by second key. A blank value gives an
    ''' initialised empty entity, and a failed Refresh gives Nothing.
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

    ''' <summary>
    ''' Unlike most lookups here, the country code goes in as the first key of PaisesTable. A blank
    ''' Pais gives an initialised empty entity, and a failed Refresh gives Nothing.
    ''' </summary>
    Public Function GetPais() As PaisesTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing

        Dim myPaisID As String = If(IsNothing(Me.Pais), "", Me.Pais)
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

    ''' <summary>
    ''' Moeda goes in as the first key of TipoMoedaTable. A blank currency gives an initialised
    ''' empty entity, and a failed load gives Nothing.
    ''' </summary>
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

    ''' <summary>
    ''' Converts Tipo_Doc to text and uses it as the second key of TiposDocumentosTable, so type 3
    ''' looks up "3". A null type gives an initialised empty entity.
    ''' </summary>
    Public Function GetTipoDocumento() As TiposDocumentosTable
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        ' If() turns a null Tipo_Doc into an empty string and otherwise converts the number to its
        ' text form. That lets the Trim check below work on a string.
        Dim myTiposDocId As String = If(IsNothing(Me.Tipo_Doc), "", Me.Tipo_Doc)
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
    ''' Lists the DocFinalLnTable rows whose Codigo column equals this entity's EntityId, sorted by
    ''' Linha ascending. EntityContext.List builds the query and the dictionary from these where and
    ''' sort maps. Returns Nothing for an unloaded or deleted header.
    ''' </summary>
    Public Function GetLines() As Dictionary(Of String, DocFinalLnTable)
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        Dim myContext As EntityContext(Of DocFinalLnTable) = New EntityContext(Of DocFinalLnTable)(MyBase.ModelContext, New DocFinalLnTable(MyBase.ModelContext, Nothing, Nothing))
        Dim myWhereCndts As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        myWhereCndts.Add("Codigo", Me.EntityId)
        Dim mySortCndts As Dictionary(Of String, String) = New Dictionary(Of String, String)
        ' Ascending Linha keeps the lines in document order for callers that walk the list.
        mySortCndts.Add("Linha", "ASC")
        Return myContext.List(myWhereCndts, mySortCndts, Nothing)
    End Function

    ''' <summary>
    ''' Same query shape as GetLines against DocFinalBTable, sorted by its own Codigo_Auto so the
    ''' rows come back in insertion order of that key.
    ''' </summary>
    Public Function GetDocFinalBLines() As Dictionary(Of String, DocFinalBTable)
        If IsNothing(Me.EntityId) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return Nothing
        Dim myContext As EntityContext(Of DocFinalBTable) = New EntityContext(Of DocFinalBTable)(MyBase.ModelContext, New DocFinalBTable(MyBase.ModelContext, Nothing, Nothing))
        Dim myWhereCndts As Dictionary(Of String, Object) = New Dictionary(Of String, Object)
        myWhereCndts.Add("Codigo", Me.EntityId)
        Dim mySortCndts As Dictionary(Of String, String) = New Dictionary(Of String, String)
        mySortCndts.Add("Codigo_Auto", "ASC")
        Return myContext.List(myWhereCndts, mySortCndts, Nothing)
    End Function

    ''' <summary>
    ''' Reads the user name kept before the first colon of Criado. For example "abc:xyz" has
    ''' IndexOf(":") = 3, and InStr gives the 1-based position 4, so Substring(0, 3) returns "abc".
    ''' </summary>
    Public Function GetUserCriado() As String
        If IsNothing(Me.EntityId) Or IsNothing(Me.Codigo) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Or IsNothing(Me.Criado) Then Return Nothing

        ' Requires more than three characters after trimming and a colon at index 2 or later.
        ' "a:bc" has its colon at index 1 and yields Nothing.
        If Me.Criado.Trim.Length > 3 AndAlso Me.Criado.IndexOf(":") > 1 Then
            Return Trim(Me.Criado.Substring(0, InStr(Me.Criado, ":") - 1))
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Same parsing as GetUserCriado, applied to Modificado.
    ''' </summary>
    Public Function GetUserModificado() As String
        If IsNothing(Me.EntityId) Or IsNothing(Me.Codigo) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Or IsNothing(Me.Modificado) Then Return Nothing

        ' The same thresholds apply: more than three trimmed characters and at least two
        ' characters before the colon.
        If Me.Modificado.Trim.Length > 3 AndAlso Me.Modificado.IndexOf(":") > 1 Then
            Return Trim(Me.Modificado.Substring(0, InStr(Me.Modificado, ":") - 1))
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Produces the chained document signature and, through the ByRef argument, the plain text that
    ''' was signed. The text is dateOnly;dateTTime;Codigo;amount;previousHash. The result is Nothing
    ''' when a required field is missing, the previous document can't be resolved or the key can't
    ''' be loaded. Callers store the two outputs in Hash and HashText.
    ''' </summary>
    Public Function BuildDocumentHash(ByRef hashText As String) As String
        If IsNothing(Me.Codigo) Then Return Nothing
        If Me.Codigo.Trim.Length = 0 Then Return Nothing
        If IsNothing(Me.DataEmissao) Then Return Nothing
        If IsNothing(Me.Total_Sem_Retencao) Then Return Nothing

        ' Get latest database document hash
        Dim lastHash As String = String.Empty
        ' The fixed yyyy-MM-dd pattern keeps the date text the same across cultures, so a rebuilt
        ' text matches the original.
        Dim asDateData As String = Me.DataEmissao.Value.ToString("yyyy-MM-dd")
        ' TimeSpan.ToString gives hh:mm:ss with an optional fraction. Substring(0, 8) keeps only
        ' hh:mm:ss, so 14:07:09.5 becomes "14:07:09".
        Dim asDateGMT As String = Me.DataEmissao.Value.ToString("yyyy-MM-dd") + "T" + Me.DataEmissao.Value.TimeOfDay.ToString.Substring(0, 8)
        ' Normalises the decimal separator so the amount text is the same whatever the current
        ' culture's separator is.
        Dim valueToHash As String = Me.Total_Sem_Retencao.ToString.Replace(",", ".")

        Dim RSAHashingProvider As RSACryptoServiceProvider = Nothing
        Dim byteofdString As Byte() = Nothing
        Dim signature As String


        ' Returns an empty string for document number 1, so the chain's first text ends with a
        ' semicolon and nothing after it. Nothing means the previous document or its hash is
        ' unusable, and signing stops.
        lastHash = Me.GetLastDocumentHash()

        If IsNothing(lastHash) Then Return Nothing


        ' The caller's variable is overwritten here, even when the key load or signing below
        ' fails.
        hashText = asDateData + ";" + asDateGMT + ";" + Me.Codigo + ";" + valueToHash + ";" + lastHash


        ' Hash Generation - SHA1
        Try
            ' A key that can't be parsed makes the method return Nothing instead of throwing.
            RSAHashingProvider = New RSACryptoServiceProvider
            RSAHashingProvider.FromXmlString("YOUR_RSA_PRIVATE_KEY_XML")

        Catch ex As Exception
            If Not IsNothing(RSAHashingProvider) Then RSAHashingProvider.Clear()
            Return Nothing
        End Try


        ' Create hash based on metadata and last hash
        byteofdString = Encoding.GetEncoding("Windows-1252").GetBytes(hashText)


        ' Sign the concatenated data with the RSA key
        Try
            ' SignData hashes the bytes with SHA-1 and signs the digest with the loaded private
            ' key. The Windows-1252 bytes must match the encoding VerifyHash uses, or verification
            ' fails for any non-ASCII text.
            signature = Convert.ToBase64String(RSAHashingProvider.SignData(byteofdString, "SHA1"))
        Finally
            ' Clear releases the key material on both the success path and the exception path.
            RSAHashingProvider.Clear()
        End Try

        Return signature

    End Function

    ''' <summary>
    ''' Finds the Hash of the document just before this one in the same type and series. For
    ''' example, if SplitCode gives Type "FT", Serie "A" and Number 5, the row with code "FT A/4" is
    ''' loaded. Number 1 returns an empty string because there is no predecessor.
    ''' </summary>
    Public Function GetLastDocumentHash() As String
        If IsNothing(Me.Codigo) Then Return Nothing
        If Me.Codigo.Trim.Length = 0 Then Return Nothing

        Dim codeParts As Dictionary(Of String, Object) = Nothing
        Dim lastDocCode As String = String.Empty

        ' Build last document code
        codeParts = DocumentoCbTable.SplitCode(Me.Codigo)
        If IsNothing(codeParts) Then Return Nothing
        ' The first number in a series starts the chain. An empty string here is different from
        ' Nothing, which means failure.
        If codeParts("Number") = 1 Then Return String.Empty

        ' Rebuilds the code text from the split parts, with a space after the type and a slash
        ' before the number.
        codeParts("Number") = CInt(codeParts("Number")) - 1
        lastDocCode = codeParts("Type") & " " & codeParts("Serie") & "/" & codeParts("Number")

        ' Get last document
        Dim myDoc As DocFinalCbTable = New DocFinalCbTable(ModelContext, Nothing, lastDocCode)
        ' Nothing when no row has that code.
        If myDoc.Refresh = False Then Return Nothing
        If IsNothing(myDoc.Hash) Then Return Nothing
        ' A predecessor without a 172-character Base64 signature breaks the chain, and the new
        ' document is then not signed.
        If myDoc.Hash.Length <> 172 Then Return Nothing

        Return myDoc.Hash
    End Function

    ''' <summary>
    ''' Checks the stored signature in two ways. The method first rebuilds Hash and HashText from
    ''' the current fields and the predecessor, and requires both to equal the stored values. It
    ''' then checks the stored signature against the stored text with the public key. Any failed
    ''' step returns False.
    ''' </summary>
    Public Function VerifyHash() As Boolean
        If IsNothing(Me.Hash) Then Return False
        ' Rejects a malformed value early, before the provider is created.
        If Me.Hash.Trim.Length <> 172 Then Return False
        If IsNothing(Me.HashText) Then Return False
        If Me.HashText.Trim.Length < 40 Then Return False

        Dim RSAHashingProvider As RSACryptoServiceProvider = Nothing
        Dim documentHash As String = String.Empty
        Dim documentHashText As String = String.Empty
        Dim DataText As Byte() = Nothing
        Dim signature As Byte() = Nothing


        ' Load the RSA public key
        Try
            RSAHashingProvider = New RSACryptoServiceProvider
            ' Loads only a public key, which is enough for VerifyData.
            RSAHashingProvider.FromXmlString("<RSAKeyValue><Modulus>z+BNykeC0tOdC55p2G+FMO4dPjH7WxVVFzmNNtLyF2q0/y0h4NkeJoLNs0g1wo/HApJD5wR2BCa6RcRhisAmQQthoT84pqeSEhOL5h65Z9EeA90xmmFTh9sOHUta86Nz6WVwqI4kQLK9kY28i/1W089AKMiWfExwh2OMmiiCGuk=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>")

        Catch ex As Exception
            If Not IsNothing(RSAHashingProvider) Then RSAHashingProvider.Clear()
            Return False
        End Try


        ' The Finally block clears the provider after every exit from this block, including the
        ' early Return False lines.
        Try
            ' Create document hash again based on metadata and last hash
            documentHash = Me.BuildDocumentHash(documentHashText)

            If IsNothing(documentHash) Or IsNothing(documentHashText) Then Return False
            If documentHash.Trim.Length <> 172 Or documentHashText.Trim.Length < 40 Then Return False
            ' StrComp with CompareMethod.Binary needs an exact match that respects case. The
            ' rebuilt signature can equal the stored one because RSA PKCS#1 v1.5 signing gives the
            ' same output for the same key and data.
            If StrComp(documentHash, Me.Hash, CompareMethod.Binary) <> 0 Or StrComp(documentHashText, Me.HashText, CompareMethod.Binary) <> 0 Then Return False


            ' Convert the original string to a byte array
            DataText = Encoding.GetEncoding("Windows-1252").GetBytes(Me.HashText)


            ' Convert the received signed data from Base64 string to a byte array.
            signature = Convert.FromBase64String(Me.Hash)

            ' VerifyData recomputes the SHA-1 of the stored text and checks it against the decoded
            ' signature with the public key.
            Return RSAHashingProvider.VerifyData(DataText, "SHA1", signature)
        Finally
            RSAHashingProvider.Clear()
        End Try

    End Function

    Public Function Sign() As Boolean
        If IsNothing(Me.EntityId) Or IsNothing(Me.Codigo) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return False

        Dim sqlRes As Object
        Dim isSuccess As Boolean
        Dim Table As String
        ' The parameter type comes from the CLR type of the key property, which is Long for
        ' Codigo_Auto.
        Dim TableIdSqlType As SqlDbType = GetDbType(GetPropertyType(Me.TableKey))
        ' Every value in the statement is passed as a parameter, except the table and key names,
        ' which come from TableMetaSetup.
        Dim paramDict As Dictionary(Of SqlClient.SqlParameter, Object) = New Dictionary(Of SqlClient.SqlParameter, Object)


        ' Build Sql Statement
        Table = "UPDATE " + TableName + " SET RSHA1 = " + vbTab +
            "SUBSTRING(" + vbTab + vbTab +
                "UPPER(" + vbTab + vbTab + vbTab +
                    "master.dbo.FN_VARBINTOHEXSTR(" + vbTab + vbTab + vbTab + vbTab +
                        "HASHBYTES(" + vbTab + vbTab + vbTab + vbTab + vbTab +
                            "'SHA1', " + vbTab + vbTab + vbTab + vbTab + vbTab +
                            "(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                "ISNULL(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "SELECT " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "[Codigo_Auto]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Codigo]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Cod_Cliente]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Data_Pedido]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Data_Entrega]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Requisicao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[N_Linhas]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Modificado]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Nome_Cliente]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[CBarras]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Valor_Base]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Descontos]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[CstTransp]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[ValorTotal]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[ValorIva]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[AgrvEnergetico]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[GrandTotal]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Desconto_PP]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[PercentDescontoPP]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[ValorDescPP]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[PercentDescontoGlobal]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[DescontosGlobais]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[DataEmissao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Local_Carga]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Local_Descarga]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Data_Carga]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Hora_Carga]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Nome]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Morada]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Localidade]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Cod_Postal]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Cidade]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Pais]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Mesmo_Destino]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Tipo_Doc]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Criado]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[CodDocFor]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[DataDocFor]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Emitir]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Data_Conclusao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Hash]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[HashControl]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[DataVencimento]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[RIsencao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[NIF]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Serie]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Percent_Retencao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Valor_Retencao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Total_Sem_Retencao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Cambio]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Moeda]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[MoedaSec]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[intNumero]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Cond_Pagamento]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[HashText]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[ATCUD]                                   " +
                                        ",@EntityIdHash AS 'EntityIdHash' " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "FROM " + TableName + " " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "WHERE " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            TableKey + " = @EntityId " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "FOR XML RAW" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "), " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "''" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                ") " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                "+" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                "(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "SELECT " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "ISNULL(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                "SELECT TOP(1) " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                    "RSHA1 " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                "FROM docfinal_ln " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                "WHERE " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                    "codigo < @EntityId " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                "ORDER BY " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                    "codigo_auto DESC " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                "FOR XML RAW" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "), " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "''" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ")" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                ")" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                "+ " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                "ISNULL(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "SELECT TOP(1) " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "RSHA1 " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "FROM " + TableName + " " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "WHERE " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "codigo_auto < @EntityId " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "ORDER BY " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "codigo_auto DESC " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "FOR XML RAW" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "), " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "''" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                ")" + vbTab + vbTab + vbTab + vbTab + vbTab +
                            ")" + vbTab + vbTab + vbTab + vbTab +
                        ")" + vbTab + vbTab + vbTab +
                    ")" + vbTab + vbTab +
                "), " + vbTab + vbTab +
                "3, " + vbTab + vbTab +
                "40" + vbTab +
            ") WHERE " + TableKey + " = @EntityId"


        ' Add Entity Id As Parameter (Key with No Auto Increment)
        If TableFieldTextSizes.ContainsKey(TableKey) Then
            ' Text keys get the column length from TableFieldTextSizes. With Codigo_Auto as the
            ' key, that dictionary has no entry, so the Else branch runs.
            paramDict.Add(New SqlClient.SqlParameter("@EntityId", TableIdSqlType, TableFieldTextSizes(TableKey)), EntityId)
        Else
            ' Codigo_Auto has no entry in the decimal sizes either, so this parameter carries only
            ' its type.
            paramDict.Add(New SqlClient.SqlParameter("@EntityId", TableIdSqlType), EntityId)
            If TableFieldDecimalSizes.ContainsKey(TableKey) Then
                ' For a decimal key, the whole part of the packed size becomes the parameter
                ' precision. paramDict.First is @EntityId, because it is the only entry at this
                ' point.
                paramDict.First.Key.Precision = Convert.ToByte(Math.Truncate(TableFieldDecimalSizes(TableKey)))
                paramDict.First.Key.Scale = Convert.ToByte(TableFieldDecimalSizes(TableKey) - Math.Truncate(TableFieldDecimalSizes(TableKey)))
            End If
        End If


        ' Sign the entity id with the RSA key
        Dim RSAHashingProvider As RSACryptoServiceProvider = Nothing
        Dim byteofdString As Byte()
        Dim signature As Object

        ' The private key signs the entity id. The signature then goes into the hashed XML, so the
        ' digest can't be reproduced from the row data alone.
        Try
            RSAHashingProvider = New RSACryptoServiceProvider
            RSAHashingProvider.FromXmlString("YOUR_RSA_PRIVATE_KEY_XML")

        Catch ex As Exception
            If Not IsNothing(RSAHashingProvider) Then RSAHashingProvider.Clear()
            Return False
        End Try

        ' Signs the text form of the key value, such as "42" for Codigo_Auto 42, using the same
        ' Windows-1252 encoding as the document hash.
        byteofdString = Encoding.GetEncoding("Windows-1252").GetBytes(Me.EntityId.ToString)
        Try
            ' The Base64 signature is 172 characters, which fits the NVarChar(172) parameter
            ' below.
            signature = Convert.ToBase64String(RSAHashingProvider.SignData(byteofdString, "SHA1"))
        Finally
            RSAHashingProvider.Clear()
        End Try

        ' Becomes the EntityIdHash attribute of the row's XML inside the SQL.
        paramDict.Add(New SqlClient.SqlParameter("@EntityIdHash", SqlDbType.NVarChar, 172), signature)
        ' isSuccess is set by ExecuteNonQuery. When it is False, the statement failed, and RSHA1
        ' in memory is left as it was.
        sqlRes = Me.ModelContext.ExecuteNonQuery(Table, paramDict, isSuccess)


        ' Execute Sql Statement
        If isSuccess = False Then
            ' The failure is logged from the context's last exception rather than thrown.
            Me.ModelContext.LogException(Me.ModelContext.LastException)
            Return False
        End If


        ' Retrieve hash and set in memory class
        Table = "SELECT RSHA1 FROM " + TableName + " WHERE " + TableKey + " = @" + TableKey
        ' A fresh dictionary is needed because the parameters above belong to the previous
        ' command.
        paramDict = New Dictionary(Of SqlClient.SqlParameter, Object)
        ' BigInt matches the Long type of Codigo_Auto.
        paramDict.Add(New SqlClient.SqlParameter("@" + TableKey, SqlDbType.BigInt), Me.EntityId)
        sqlRes = Me.ModelContext.ExecuteScalar(Table, paramDict, isSuccess)

        If isSuccess = False Then
            Me.ModelContext.LogException(Me.ModelContext.LastException)
            Return False
        ElseIf IsNothing(sqlRes) Then
            Return False
        ElseIf sqlRes.ToString.Trim.Length <> 40 Then
            Return False
        End If


        ' Keeps the in-memory value in step with the database. VerifySignature compares against
        ' this property.
        Me.RSHA1 = sqlRes.ToString.Trim


        Return True

    End Function

    ''' <summary>
    ''' Recomputes the same digest expression as Sign with a SELECT and compares it to the RSHA1
    ''' property in memory. Returns 1 on a match, 0 on a mismatch and -1 when the entity is not
    ''' loaded, is deleted, the key can't be loaded or the query fails. Any change to the column
    ''' list or its order in Sign must be copied here, or every row reads as 0.
    ''' </summary>
    Public Function VerifySignature() As Integer
        If IsNothing(Me.EntityId) Or IsNothing(Me.Codigo) Or IsNothing(Me.EntityLastDatabaseLoad) Or Me.EntityIsDeleted Then Return -1

        Dim sqlRes As Object
        Dim isSuccess As Boolean
        Dim Table As String
        ' Same key typing as Sign, so @EntityId is bound the same way in both statements.
        Dim TableIdSqlType As SqlDbType = GetDbType(GetPropertyType(Me.TableKey))
        Dim paramDict As Dictionary(Of SqlClient.SqlParameter, Object) = New Dictionary(Of SqlClient.SqlParameter, Object)


        ' Build Sql Statement
        Table = "SELECT " + vbTab +
            "SUBSTRING(" + vbTab + vbTab +
                "UPPER(" + vbTab + vbTab + vbTab +
                    "master.dbo.FN_VARBINTOHEXSTR(" + vbTab + vbTab + vbTab + vbTab +
                        "HASHBYTES(" + vbTab + vbTab + vbTab + vbTab + vbTab +
                            "'SHA1', " + vbTab + vbTab + vbTab + vbTab + vbTab +
                            "(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                "ISNULL(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "SELECT " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "[Codigo_Auto]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Codigo]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Cod_Cliente]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Data_Pedido]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Data_Entrega]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Requisicao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[N_Linhas]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Modificado]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Nome_Cliente]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[CBarras]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Valor_Base]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Descontos]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[CstTransp]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[ValorTotal]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[ValorIva]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[AgrvEnergetico]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[GrandTotal]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Desconto_PP]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[PercentDescontoPP]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[ValorDescPP]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[PercentDescontoGlobal]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[DescontosGlobais]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[DataEmissao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Local_Carga]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Local_Descarga]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Data_Carga]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Hora_Carga]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Nome]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Morada]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Localidade]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Cod_Postal]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Cidade]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Pais]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Mesmo_Destino]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Tipo_Doc]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Criado]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[CodDocFor]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[DataDocFor]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Emitir]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Data_Conclusao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Hash]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[HashControl]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[DataVencimento]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[RIsencao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[NIF]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Serie]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Percent_Retencao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Valor_Retencao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Total_Sem_Retencao]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Cambio]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Moeda]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[MoedaSec]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[intNumero]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[Cond_Pagamento]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[HashText]" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ",[ATCUD]                                   " +
                                        ",@EntityIdHash AS 'EntityIdHash' " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "FROM " + TableName + " " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "WHERE " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            TableKey + " = @EntityId " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "FOR XML RAW" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "), " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "''" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                ") " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                "+" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                "(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "SELECT " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "ISNULL(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                "SELECT TOP(1) " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                    "RSHA1 " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                "FROM docfinal_ln " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                "WHERE " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                    "codigo < @EntityId " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                "ORDER BY " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                    "codigo_auto DESC " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                                "FOR XML RAW" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "), " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "''" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        ")" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                ")" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                "+ " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                "ISNULL(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "(" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "SELECT TOP(1) " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "RSHA1 " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "FROM " + TableName + " " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "WHERE " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "codigo_auto < @EntityId " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "ORDER BY " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                            "codigo_auto DESC " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                        "FOR XML RAW" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "), " + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                    "''" + vbTab + vbTab + vbTab + vbTab + vbTab + vbTab +
                                ")" + vbTab + vbTab + vbTab + vbTab + vbTab +
                            ")" + vbTab + vbTab + vbTab + vbTab +
                        ")" + vbTab + vbTab + vbTab +
                    ")" + vbTab + vbTab +
                "), " + vbTab + vbTab +
                "3, " + vbTab + vbTab +
                "40" + vbTab +
            ") AS RSHA1"


        ' Add Entity Id As Parameter (Key with No Auto Increment)
        If TableFieldTextSizes.ContainsKey(TableKey) Then
            ' Same parameter sizing as in Sign. Codigo_Auto takes the untyped-size branch.
            paramDict.Add(New SqlClient.SqlParameter("@EntityId", TableIdSqlType, TableFieldTextSizes(TableKey)), EntityId)
        Else
            paramDict.Add(New SqlClient.SqlParameter("@EntityId", TableIdSqlType), EntityId)
            If TableFieldDecimalSizes.ContainsKey(TableKey) Then
                paramDict.First.Key.Precision = Convert.ToByte(Math.Truncate(TableFieldDecimalSizes(TableKey)))
                paramDict.First.Key.Scale = Convert.ToByte(TableFieldDecimalSizes(TableKey) - Math.Truncate(TableFieldDecimalSizes(TableKey)))
            End If
        End If


        ' Sign the entity id with the RSA key
        Dim RSAHashingProvider As RSACryptoServiceProvider = Nothing
        Dim byteofdString As Byte()
        Dim signature As Object

        Try
            RSAHashingProvider = New RSACryptoServiceProvider
            ' The signature must come from the same key as in Sign, so that the EntityIdHash
            ' attribute and the digest match.
            RSAHashingProvider.FromXmlString("YOUR_RSA_PRIVATE_KEY_XML")

        Catch ex As Exception
            If Not IsNothing(RSAHashingProvider) Then RSAHashingProvider.Clear()
            Return -1
        End Try

        ' The same bytes as in Sign. Signing them again with the same key gives the same Base64
        ' text, so the XML input is unchanged.
        byteofdString = Encoding.GetEncoding("Windows-1252").GetBytes(Me.EntityId.ToString)
        Try
            ' Clear in the Finally block releases the key on both the success and exception paths.
            signature = Convert.ToBase64String(RSAHashingProvider.SignData(byteofdString, "SHA1"))
        Finally
            RSAHashingProvider.Clear()
        End Try

        paramDict.Add(New SqlClient.SqlParameter("@EntityIdHash", SqlDbType.NVarChar, 172), signature)
        ' ExecuteScalar returns the single RSHA1 column of the one-row result.
        sqlRes = Me.ModelContext.ExecuteScalar(Table, paramDict, isSuccess)


        ' Execute Sql Statement
        If isSuccess = False Then
            Me.ModelContext.LogException(Me.ModelContext.LastException)
            Return -1

        ElseIf sqlRes = RSHA1 Then
            Return 1

        Else
            Return 0
        End If

    End Function

#End Region

    ''' <summary>
    ''' Makes a shallow copy. Reference-type fields, including those held by the base class, point
    ''' to the same objects as the original.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Return Me.MemberwiseClone()
    End Function

End Class
End Namespace
