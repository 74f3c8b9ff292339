' Maps one row of the documento_ln table to an entity built on AbstractEntity. It declares column
' size metadata, exposes the row's columns as properties, and offers helpers that load records
' linked to the line. Almost every helper first checks that the line has an id, was loaded from
' the database and is not flagged deleted, and answers with an empty initialised entity, Nothing,
' -1 or False when it is not. Single related records are fetched by building the target with a
' key, calling Init, then IsInDatabase (-1 for a failed lookup, 0 for absent), then Refresh;
' collections go through EntityContext.List with a criteria dictionary. GetTipoIva3 chains
' GetDocumentoCb and the header's GetPais to choose a VAT record, while Clone, CloneAsNew and
' CopyData copy column values between instances.
Namespace Model
''' <summary>
''' Classe que representa a linha de especificação de um trabalho (work)
''' </summary>
Public Class DocumentoLnTable
    Inherits AbstractEntity

#Region "Database Constructor"
    ''' <summary>
    ''' Forwards the context and both optional key slots unchanged to AbstractEntity; whatever a
    ''' slot is used for is decided there, not here.
    ''' </summary>
    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal Id As Object = Nothing, Optional ByVal Id2 As Object = Nothing)
        MyBase.New(modelContext, Id, Id2)
    End Sub
#End Region

#Region "TableMeta"
    ''' <summary>
    ''' Registers the table, its key column and that the database generates the key, then fills two
    ''' lookup dictionaries. They hold the maximum length of text columns and the size of decimal
    ''' columns, written as precision.scale (e.g. 18.3 for numeric(18,3), as in the property
    ''' comments). GetLinhaNumero, UpdateRIsencao and UpdateCtrCustos read these dictionaries to
    ''' decide how to size their SQL parameters.
    ''' </summary>
    Protected Overrides Sub TableMetaSetup()
        TableName = "documento_ln"          '<--- colocar o nome da tabela
        TableKey = "Codigo_Auto"            '<--- colocar o nome do campo Id
        TableIsKeyAuto = True               'Indica se o Id é auto increment

        ' Column names must not repeat: Dictionary.Add throws ArgumentException on a duplicate
        ' key, so registering a column twice makes this setup fail. Lengths should match the
        ' nvarchar/varchar sizes noted on the properties, e.g. 30 for Cod_Prod.
        TableFieldTextSizes.Add("Cod_Prod", 30)
        TableFieldTextSizes.Add("CBarras", 100)
        TableFieldTextSizes.Add("Notas", 160)
        TableFieldTextSizes.Add("TpProd", 3)
        TableFieldTextSizes.Add("CaixaDp", 30)
        TableFieldTextSizes.Add("Cod_Prod_Dp", 30)
        TableFieldTextSizes.Add("CaixaTrp", 30)
        TableFieldTextSizes.Add("Cod_Prod_Trp", 30)
        TableFieldTextSizes.Add("Descricao", 250)
        TableFieldTextSizes.Add("Instalacao", 1)
        TableFieldTextSizes.Add("Forma", 50)
        TableFieldTextSizes.Add("CodGRM", 100)
        TableFieldTextSizes.Add("CodGT", 100)
        TableFieldTextSizes.Add("CodGTO", 100)
        TableFieldTextSizes.Add("CodOP", 100)
        TableFieldTextSizes.Add("CodOPNC", 100)
        TableFieldTextSizes.Add("CodOPM", 100)
        TableFieldTextSizes.Add("CodFT", 100)
        TableFieldTextSizes.Add("CodORC", 100)
        TableFieldTextSizes.Add("CodOPMT", 100)
        TableFieldTextSizes.Add("CodNTD", 100)
        TableFieldTextSizes.Add("CodNTC", 100)
        TableFieldTextSizes.Add("CodVND", 100)
        TableFieldTextSizes.Add("CodDEV", 100)
        TableFieldTextSizes.Add("CodENC", 100)
        TableFieldTextSizes.Add("CodEMP", 100)
        TableFieldTextSizes.Add("UMedida", 50)
        TableFieldTextSizes.Add("Referencia", 50)
        TableFieldTextSizes.Add("Cod_NC", 100)
        TableFieldTextSizes.Add("CodFornecedor", 10)
        TableFieldTextSizes.Add("CodFT_FC", 100)
        TableFieldTextSizes.Add("CodGRM_FC", 100)
        TableFieldTextSizes.Add("CodGT_FC", 100)
        TableFieldTextSizes.Add("CodGTO_FC", 100)
        TableFieldTextSizes.Add("CodVND_FC", 100)
        TableFieldTextSizes.Add("MdCalc", 3)
        TableFieldTextSizes.Add("CPrdDesc", 20)
        TableFieldTextSizes.Add("QtCPrd", 3)
        TableFieldTextSizes.Add("Cod_Lote", 50)
        TableFieldTextSizes.Add("RIsencao", 150)
        TableFieldTextSizes.Add("Orig_Retalhos", 100)
        TableFieldTextSizes.Add("CtrCustos", 20)
        TableFieldTextSizes.Add("CodigoExternoClienteCbCode", 50)
        TableFieldTextSizes.Add("CodFTA", 100)
        TableFieldTextSizes.Add("CodNTCA", 100)
        TableFieldTextSizes.Add("GroupedExternalCodeHeaderCode", 30)
        TableFieldTextSizes.Add("TaxCountryRegion", 5)
        TableFieldTextSizes.Add("TaxCode", 10)
        TableFieldTextSizes.Add("OFM_StockOut_IDs", 255)
        TableFieldTextSizes.Add("OFM_StockIn", 255)
        TableFieldTextSizes.Add("OFM_Garbage", 255)
        TableFieldTextSizes.Add("UniqueProductCode", 30)
        TableFieldTextSizes.Add("RIsencaoCode", 4)


        TableFieldTextSizes.Add("CodFR", 100)

        ' Quantidade and the two Quantity columns are registered as 10.3 (numeric(10,3)).
        ' Desconto_1 to Desconto_3 use 18.2, and the remaining decimals use 18.3.
        TableFieldDecimalSizes.Add("Quantidade", 10.3)
        TableFieldDecimalSizes.Add("Area", 18.3)
        TableFieldDecimalSizes.Add("Peso_Unit", 18.3)
        TableFieldDecimalSizes.Add("Peso_TL", 18.3)
        TableFieldDecimalSizes.Add("Area_Unit", 18.3)
        TableFieldDecimalSizes.Add("Preco_M2", 18.3)
        TableFieldDecimalSizes.Add("Preco_Unit", 18.3)
        TableFieldDecimalSizes.Add("Descontos", 18.3)
        TableFieldDecimalSizes.Add("Preco_Total", 18.3)
        TableFieldDecimalSizes.Add("Desconto_1", 18.2)
        TableFieldDecimalSizes.Add("Desconto_2", 18.2)
        TableFieldDecimalSizes.Add("Desconto_3", 18.2)
        TableFieldDecimalSizes.Add("AreaOptz", 18.3)
        TableFieldDecimalSizes.Add("Valor1", 18.3)
        TableFieldDecimalSizes.Add("Valor2", 18.3)
        TableFieldDecimalSizes.Add("Valor3", 18.3)
        TableFieldDecimalSizes.Add("PrecoBase", 18.3)
        TableFieldDecimalSizes.Add("ValorCXDP", 18.3)
        TableFieldDecimalSizes.Add("ValorCXTP", 18.3)
        TableFieldDecimalSizes.Add("Taxa_Iva", 18.3)
        TableFieldDecimalSizes.Add("Valor_Iva", 18.3)
        TableFieldDecimalSizes.Add("Area_Unit_Optz", 18.3)
        TableFieldDecimalSizes.Add("Area_Total_Optz", 18.3)
        TableFieldDecimalSizes.Add("Peso_Unit_Optz", 18.3)
        TableFieldDecimalSizes.Add("Peso_Total_Optz", 18.3)
        TableFieldDecimalSizes.Add("GroupedExternalCodeHeaderQuantity", 10.3)
        TableFieldDecimalSizes.Add("OFM_StockOut_Quantity", 10.3)
    End Sub
#End Region

#Region "Models Reference"

    ''' <summary>
    ''' Obtem o valor de LinhaNumero, ou seja o contador relativamente ao Codigo, das linhas de um trabalho (sempre maior do que 0)
    ''' </summary>
    Public Function GetLinhaNumero() As Integer
        ' Returns -1 instead of a line number when the entity has no id, no parent Codigo, was
        ' never loaded, or is flagged deleted. Valid results start at 1, so callers can treat any
        ' value below 1 as "not available".
        If IsNothing(Me.EntityId) Or
           IsNothing(Me.Codigo) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return -1
        End If
        Dim cmdText As String
        Dim parameters As System.Collections.Generic.Dictionary(Of System.Data.SqlClient.SqlParameter, Object)
        Dim sqlType As SqlDbType
        Dim outDbSuccess As Boolean
        Dim objRes As Object

        ' The SqlDbType of each parameter is derived from the .NET type of the matching property,
        ' so @EntityId follows Codigo_Auto (Int64) and @Codigo follows Codigo (Int64?).
        sqlType = GetDBType(GetPropertyType(Me.TableKey))
        Dim sqlTypeNumero As SqlDbType = GetDBType(GetPropertyType("Codigo"))
        parameters = New Dictionary(Of SqlClient.SqlParameter, Object)

        ' The number is the count of rows in the same document whose key is smaller, plus one.
        ' Example: a document whose lines have keys 10, 14 and 20 gives 3 for key 20 (two smaller
        ' keys + 1) and 1 for key 10. Because the key is auto-incremented, this follows insertion
        ' order, and deleting an earlier line lowers the numbers of every later line.
        cmdText = "SELECT COUNT(*) + 1 AS linhaNumero FROM " & Me.TableName &
                  " WHERE codigo = @Codigo AND " & Me.TableKey & " < @EntityId"

        ' Only a key registered in TableFieldTextSizes gets a sized text parameter. Codigo_Auto is
        ' not registered there, so the unsized branch is the one that runs for this table.
        If TableFieldTextSizes.ContainsKey(Me.TableKey) Then
            parameters.Add(New SqlClient.SqlParameter("@EntityId", sqlType, TableFieldTextSizes(Me.TableKey)), Me.EntityId)
        Else
            parameters.Add(New SqlClient.SqlParameter("@EntityId", sqlType), Me.EntityId)
            If TableFieldTextSizes.ContainsKey(Me.TableKey) Then
                parameters.First.Key.Precision = CByte(Math.Truncate(TableFieldDecimalSizes(Me.TableKey)))
                parameters.First.Key.Scale = CByte(TableFieldDecimalSizes(Me.TableKey) - Math.Truncate(TableFieldDecimalSizes(Me.TableKey)))
            End If
        End If

        ' Codigo is likewise absent from TableFieldTextSizes, so @Codigo is built without a size.
        If TableFieldTextSizes.ContainsKey("Codigo") Then
            parameters.Add(New SqlClient.SqlParameter("@Codigo", sqlTypeNumero, TableFieldTextSizes("Codigo")), Me.Codigo)
        Else
            parameters.Add(New SqlClient.SqlParameter("@Codigo", sqlTypeNumero), Me.Codigo)
            If TableFieldTextSizes.ContainsKey("Codigo") Then
                parameters.First.Key.Precision = CByte(Math.Truncate(TableFieldDecimalSizes("Codigo")))
                parameters.First.Key.Scale = CByte(TableFieldDecimalSizes("Codigo") - Math.Truncate(TableFieldDecimalSizes("Codigo")))
            End If
        End If

        ' ExecuteScalar signals failure through the ByRef outDbSuccess flag rather than by
        ' throwing. The result is converted only when that flag is True.
        objRes = Me.ModelContext.ExecuteScalar(cmdText, parameters, outDbSuccess)

        If outDbSuccess Then
            ' COUNT(*) + 1 is never below 1, so a successful query always yields a positive line
            ' number.
            Return CInt(objRes)
        Else
            ' The failure is logged from the context's LastException, and -1 tells the caller no
            ' number could be computed.
            Me.ModelContext.LogException(Me.ModelContext.LastException)
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Tri-state answer: Nothing when this line is not a loaded, live entity or the drawing lookup
    ''' fails; True when the drawing table reports exactly one match; False otherwise.
    ''' </summary>
    Public Function HasDXF() As Boolean?
        If IsNothing(Me.EntityId) Or
           IsNothing(Me.Codigo) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return Nothing
        End If

        ' The drawing record is looked up by this line's own EntityId, not by the parent
        ' document's Codigo.
        Dim drawTable As New DxfDrawTable(ModelContext, Me.EntityId)
        drawTable.Init()

        ' Case order matters: -1 is tested first because it would also satisfy "<> 1". After that,
        ' 0 or any count other than 1 gives False, and exactly 1 gives True.
        Select Case drawTable.IsInDatabase()
            Case Is = -1
                Return Nothing
            Case Is <> 1
                Return False
            Case Else
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Instancia um objeto da tabela Documento (Cliente ou Fornecedor) com o registro indicado neste objeto
    ''' </summary>
    Public Function GetDocumentoCb() As DocumentoCbTable
        ' An empty initialised header is prepared up front so that every "no parent" case returns
        ' a usable object. Nothing is kept for database failures (IsInDatabase = -1 or a failed
        ' Refresh), which is why GetTipoIva3 checks both Nothing and the header's EntityId.
        Dim outputEnt As New DocumentoCbTable(ModelContext)
        outputEnt.Init()

        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Or
           IsNothing(Me.Codigo) Then
            Return outputEnt
        End If

        ' A Codigo of 0 or below is treated as "no parent document", and the empty header is
        ' returned without touching the database.
        If Me.Codigo < 1 Then
            Return outputEnt
        End If

        ' The line's Codigo is passed as the header's first key, so the header table is keyed by
        ' the value this line stores in Codigo.
        outputEnt = New DocumentoCbTable(ModelContext, Me.Codigo)
        outputEnt.Init()
        ' IsInDatabase = 0 returns the header built with the key but not refreshed. Any result
        ' other than -1 or 0 falls through to Refresh, which loads the row's columns.
        Select Case outputEnt.IsInDatabase()
            Case Is = -1
                Return Nothing
            Case Is = 0
                Return outputEnt
        End Select

        ' A failed Refresh becomes Nothing, so callers can tell a read error (Nothing) from a
        ' missing header (empty entity).
        If Not outputEnt.Refresh() Then
            Return Nothing
        End If

        Return outputEnt
    End Function

    ''' <summary>
    ''' Instancia um objeto da tabela Produtos com o registro indicado neste objeto
    ''' </summary>
    Public Function GetProduto(Optional ByVal gFirst As Boolean = False, Optional ByVal gFirstActiveOnly As Boolean = False) As ProdutosTable
        ' Resolves the product named by Cod_Prod. The lookup depends on TpProd: "PC" is a direct
        ' lookup by code, while VS, VD and VT search the products table by code and, unless gFirst
        ' is set, by Largura and Altura as well. Any other TpProd returns the empty product.
        Dim outputEnt As New ProdutosTable(ModelContext)
        Dim sqlDefaultsList As String() = {"PC", "VS", "VD", "VT"}
        Dim criteria As Dictionary(Of String, Object)
        Dim sortColumns As Dictionary(Of String, String)
        Dim outputCol As Dictionary(Of String, ProdutosTable)
        Dim entityContext As EntityContext(Of ProdutosTable)

        outputEnt.Init()

        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Or
           IsNothing(Me.TpProd) Or
           IsNothing(Me.Cod_Prod) Then
            Return outputEnt
        End If

        If Me.TpProd.Trim.Length < 0 Or Me.Cod_Prod.Trim.Length < 1 Then
            Return outputEnt
        End If

        ' String array Contains uses exact, case-sensitive equality on the raw value, so "pc" or
        ' "PC " are not accepted and return the empty product.
        If Not sqlDefaultsList.Contains(Me.TpProd) Then
            Return outputEnt
        End If

        ' PC products are read directly by code through the constructor's second key slot,
        ' ignoring the line's dimensions. They follow the same -1/0/Refresh mapping as
        ' GetDocumentoCb.
        If Me.TpProd = "PC" Then
            outputEnt = New ProdutosTable(ModelContext, , Me.Cod_Prod)
            outputEnt.Init()
            Select Case outputEnt.IsInDatabase()
                Case Is = -1
                    Return Nothing
                Case Is = 0
                    Return outputEnt
            End Select

            If Not outputEnt.Refresh() Then
                Return Nothing
            End If

            Return outputEnt
        End If

        ' Without gFirst, both dimensions must be present and strictly positive. For example,
        ' Largura 1200 with Altura Nothing, or Largura 0, returns the empty product before any
        ' query runs.
        If Not gFirst Then
            If IsNothing(Me.Altura) Or IsNothing(Me.Largura) Then
                Return outputEnt
            End If

            If Me.Altura <= 0 Or Me.Largura <= 0 Then
                Return outputEnt
            End If
        End If

        ' Criteria are matched by column name. Codigo holds Cod_Prod, while Med_X and Med_Y
        ' receive Largura and Altura (width to X, height to Y). Results are sorted by Cod_Auto
        ' ascending.
        entityContext = New EntityContext(Of ProdutosTable)(ModelContext, New ProdutosTable(ModelContext))
        sortColumns = New Dictionary(Of String, String)
        sortColumns.Add("Cod_Auto", "ASC")
        criteria = New Dictionary(Of String, Object)
        criteria.Add("Codigo", Me.Cod_Prod)
        If Not gFirst Then
            criteria.Add("Med_X", Me.Largura)
            criteria.Add("Med_Y", Me.Altura)
        End If

        ' The Activo = True filter applies only when gFirst and gFirstActiveOnly are both True;
        ' passing gFirstActiveOnly alone changes nothing.
        If gFirst And gFirstActiveOnly Then
            criteria.Add("Activo", True)
        End If

        ' When several products match, the first entry of the returned dictionary is taken.
        ' Without gFirst, a line of 1200 x 800 only matches products whose Med_X is 1200 and Med_Y
        ' is 800.
        outputCol = entityContext.List(criteria, sortColumns)
        If outputCol.Count > 0 Then
            Return outputCol.First.Value
        End If

        ' No match gives a fresh empty product. Within this method, an explicit Nothing is
        ' returned only from the PC branch on a database failure.
        outputEnt = New ProdutosTable(ModelContext)
        outputEnt.Init()
        Return outputEnt
    End Function

    ''' <summary>
    ''' Instancia um objeto da tabela Produtos com o registro indicado neste objeto
    ''' </summary>
    Public Function GetProduto2(Optional ByVal gFirst As Boolean = False, Optional ByVal gFirstActiveOnly As Boolean = False) As ProdutosTable
        ' Same algorithm as GetProduto, but driven by Cod_Prod_Dp. TpProd, Largura and Altura are
        ' still the line's own values, so the second product is matched against the same type and
        ' dimensions as the main one.
        Dim outputEnt As New ProdutosTable(ModelContext)
        Dim sqlDefaultsList As String() = {"PC", "VS", "VD", "VT"}
        Dim criteria As Dictionary(Of String, Object)
        Dim sortColumns As Dictionary(Of String, String)
        Dim outputCol As Dictionary(Of String, ProdutosTable)
        Dim entityContext As EntityContext(Of ProdutosTable)

        outputEnt.Init()

        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Or
           IsNothing(Me.TpProd) Or
           IsNothing(Me.Cod_Prod_Dp) Then
            Return outputEnt
        End If

        If Me.TpProd.Trim.Length < 0 Or Me.Cod_Prod_Dp.Trim.Length < 1 Then
            Return outputEnt
        End If

        If Not sqlDefaultsList.Contains(Me.TpProd) Then
            Return outputEnt
        End If

        ' For PC, Cod_Prod_Dp is read directly by code and the dimensions are ignored, exactly as
        ' in GetProduto.
        If Me.TpProd = "PC" Then
            outputEnt = New ProdutosTable(ModelContext, , Me.Cod_Prod_Dp)
            outputEnt.Init()
            Select Case outputEnt.IsInDatabase()
                Case Is = -1
                    Return Nothing
                Case Is = 0
                    Return outputEnt
            End Select

            If Not outputEnt.Refresh() Then
                Return Nothing
            End If

            Return outputEnt
        End If

        ' The dimension rule is the same: without gFirst, Largura and Altura must both be present
        ' and above zero.
        If Not gFirst Then
            If IsNothing(Me.Altura) Or IsNothing(Me.Largura) Then
                Return outputEnt
            End If

            If Me.Altura <= 0 Or Me.Largura <= 0 Then
                Return outputEnt
            End If
        End If

        ' The query differs from GetProduto only in the code placed in the Codigo criterion; the
        ' Cod_Auto ascending order and the Med_X/Med_Y mapping are unchanged.
        entityContext = New EntityContext(Of ProdutosTable)(ModelContext, New ProdutosTable(ModelContext))
        sortColumns = New Dictionary(Of String, String)
        sortColumns.Add("Cod_Auto", "ASC")
        criteria = New Dictionary(Of String, Object)
        criteria.Add("Codigo", Me.Cod_Prod_Dp)
        If Not gFirst Then
            criteria.Add("Med_X", Me.Largura)
            criteria.Add("Med_Y", Me.Altura)
        End If

        If gFirst And gFirstActiveOnly Then
            criteria.Add("Activo", True)
        End If

        outputCol = entityContext.List(criteria, sortColumns)
        If outputCol.Count > 0 Then
            Return outputCol.First.Value
        End If

        outputEnt = New ProdutosTable(ModelContext)
        outputEnt.Init()
        Return outputEnt
    End Function

    ''' <summary>
    ''' Instancia um objeto da tabela Produtos com o registro indicado neste objeto
    ''' </summary>
    Public Function GetProduto3(Optional ByVal gFirst As Boolean = False, Optional ByVal gFirstActiveOnly As Boolean = False) As ProdutosTable
        ' Same algorithm as GetProduto, driven by Cod_Prod_Trp. A change to the lookup rules here
        ' usually has to be repeated in GetProduto and GetProduto2, as the three bodies differ
        ' only in the code field they read.
        Dim outputEnt As New ProdutosTable(ModelContext)
        Dim sqlDefaultsList As String() = {"PC", "VS", "VD", "VT"}
        Dim criteria As Dictionary(Of String, Object)
        Dim sortColumns As Dictionary(Of String, String)
        Dim outputCol As Dictionary(Of String, ProdutosTable)
        Dim entityContext As EntityContext(Of ProdutosTable)

        outputEnt.Init()

        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Or
           IsNothing(Me.TpProd) Or
           IsNothing(Me.Cod_Prod_Trp) Then
            Return outputEnt
        End If

        If Me.TpProd.Trim.Length < 0 Or Me.Cod_Prod_Trp.Trim.Length < 1 Then
            Return outputEnt
        End If

        If Not sqlDefaultsList.Contains(Me.TpProd) Then
            Return outputEnt
        End If

        ' For PC, Cod_Prod_Trp is loaded directly by code, with the same Nothing results for a
        ' failed lookup or Refresh.
        If Me.TpProd = "PC" Then
            outputEnt = New ProdutosTable(ModelContext, , Me.Cod_Prod_Trp)
            outputEnt.Init()
            Select Case outputEnt.IsInDatabase()
                Case Is = -1
                    Return Nothing
                Case Is = 0
                    Return outputEnt
            End Select

            If Not outputEnt.Refresh() Then
                Return Nothing
            End If

            Return outputEnt
        End If

        If Not gFirst Then
            If IsNothing(Me.Altura) Or IsNothing(Me.Largura) Then
                Return outputEnt
            End If

            If Me.Altura <= 0 Or Me.Largura <= 0 Then
                Return outputEnt
            End If
        End If

        ' Builds the code-and-dimensions query for the third product. Sorting by Cod_Auto keeps
        ' the choice stable when several rows share a code and size.
        entityContext = New EntityContext(Of ProdutosTable)(ModelContext, New ProdutosTable(ModelContext))
        sortColumns = New Dictionary(Of String, String)
        sortColumns.Add("Cod_Auto", "ASC")
        criteria = New Dictionary(Of String, Object)
        criteria.Add("Codigo", Me.Cod_Prod_Trp)
        If Not gFirst Then
            criteria.Add("Med_X", Me.Largura)
            criteria.Add("Med_Y", Me.Altura)
        End If

        If gFirst And gFirstActiveOnly Then
            criteria.Add("Activo", True)
        End If

        outputCol = entityContext.List(criteria, sortColumns)
        If outputCol.Count > 0 Then
            Return outputCol.First.Value
        End If

        outputEnt = New ProdutosTable(ModelContext)
        outputEnt.Init()
        Return outputEnt
    End Function

    Public Function GetProdutoCaixaDp() As ProdutosTable
        ' Loads the product whose code is stored in CaixaDp by direct code lookup. There is no
        ' TpProd or dimension check; an absent or whitespace-only CaixaDp returns the empty
        ' product.
        Dim outputEnt As New ProdutosTable(ModelContext)

        outputEnt.Init()

        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Or
           IsNothing(Me.CaixaDp) Then
            Return outputEnt
        End If

        If Me.CaixaDp.Trim.Length < 1 Then
            Return outputEnt
        End If

        outputEnt = New ProdutosTable(ModelContext, , Me.CaixaDp)
        outputEnt.Init()
        ' IsInDatabase = -1 gives Nothing and 0 gives the unrefreshed product carrying the code;
        ' anything else is refreshed and returned.
        Select Case outputEnt.IsInDatabase()
            Case Is = -1
                Return Nothing
            Case Is = 0
                Return outputEnt
        End Select

        If Not outputEnt.Refresh() Then
            Return Nothing
        End If

        Return outputEnt
    End Function

    Public Function GetProdutoCaixaTrp() As ProdutosTable
        ' Same as GetProdutoCaixaDp but for the code stored in CaixaTrp; blank values give the
        ' empty product and database failures give Nothing.
        Dim outputEnt As New ProdutosTable(ModelContext)

        outputEnt.Init()

        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Or
           IsNothing(Me.CaixaTrp) Then
            Return outputEnt
        End If

        If Me.CaixaTrp.Trim.Length < 1 Then
            Return outputEnt
        End If

        outputEnt = New ProdutosTable(ModelContext, , Me.CaixaTrp)
        outputEnt.Init()
        Select Case outputEnt.IsInDatabase()
            Case Is = -1
                Return Nothing
            Case Is = 0
                Return outputEnt
        End Select

        If Not outputEnt.Refresh() Then
            Return Nothing
        End If

        Return outputEnt
    End Function

    ''' <summary>
    ''' Loads the product referenced by UniqueProductID by primary key. It skips Init and
    ''' IsInDatabase and relies on Refresh alone. It returns Nothing, never an empty product, when
    ''' the line is not a loaded, live entity, when the id is absent or not positive, or when
    ''' Refresh fails.
    ''' </summary>
    Public Function GetUniqueProduct() As ProdutosTable

        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return Nothing
        End If

        ' An absent UniqueProductID is replaced by -1 so that the positive-id check below rejects
        ' it.
        Dim refId As String = If(IsNothing(Me.UniqueProductID), -1, Me.UniqueProductID)
        If refId <= 0 Then Return Nothing

        Dim productTable As New ProdutosTable(ModelContext, refId)

        If Not productTable.Refresh() Then
            Return Nothing
        End If

        Return productTable

    End Function

    ''' <summary>
    ''' Instancia um objeto da tabela ModoCalculo com o registro indicado neste objeto
    ''' </summary>
    Public Function GetModoCalculo() As ModoCalculoTable
        ' Loads the calculation mode row keyed by MdCalc, passed as the first key slot. A blank
        ' MdCalc returns the empty record; IsInDatabase = -1 or a failed Refresh returns Nothing.
        Dim outputEnt As New ModoCalculoTable(ModelContext)

        outputEnt.Init()

        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Or
           IsNothing(Me.MdCalc) Then
            Return outputEnt
        End If

        If Me.MdCalc.Trim.Length < 1 Then
            Return outputEnt
        End If

        outputEnt = New ModoCalculoTable(ModelContext, Me.MdCalc)
        outputEnt.Init()
        Select Case outputEnt.IsInDatabase()
            Case Is = -1
                Return Nothing
            Case Is = 0
                Return outputEnt
        End Select

        If Not outputEnt.Refresh() Then
            Return Nothing
        End If

        Return outputEnt
    End Function

    ''' <summary>
    ''' Instancia um objeto da tabela TiposIva com o registro obtido a partir do Documento associado à Linha
    ''' </summary>
    Public Function GetTipoIva3(Optional ByRef errorMessage As String = "") As TiposIvaTable

        ' Picks the VAT record for this line from the parent document's country and postal code
        ' and from this line's Taxa_Iva. Every failure returns Nothing and puts a reason in
        ' errorMessage. Outside "PT" an unsaved record is built from Taxa_Iva. For "PT" the first
        ' four postal digits are matched against TaxTableEntry ranges, with a fallback to rows
        ' that carry no range.
        Dim taxTable As TiposIvaTable
        Dim zipCode As String
        Dim nZipCode As Integer
        Dim outputCol As Dictionary(Of String, TiposIvaTable)
        Dim entityContext As Object
        Dim entryMinString As String
        Dim entryMaxString As String
        Dim entryMin As Integer
        Dim entryMax As Integer


        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            errorMessage = "TipoIva Document Line ID not defined!"
            Return Nothing
        End If

        ' A missing Taxa_Iva makes IsNumeric return False, so the lookup stops here before any
        ' database access.
        If Not IsNumeric(Me.Taxa_Iva) Then
            errorMessage = "TipoIva without valid Taxa_Iva field!"
            Return Nothing
        End If

        '1. Obter o 'DocumentoCb' Associado a esta Linha
        Dim documentCb = Me.GetDocumentoCb()
        ' GetDocumentoCb returns Nothing only on database errors and an empty header when there is
        ' no parent. The Nothing check and the EntityId check below cover the two cases.
        If IsNothing(documentCb) Then
            errorMessage = "TipoIva without Parent Document"
            Return Nothing
        End If
        If IsNothing(documentCb.EntityId) Then
            errorMessage = "TipoIva without Parent Document ID"
            Return Nothing
        End If

        ' The header's Pais must be present and non-blank before GetPais is called; a blank
        ' country is reported with the same message as a missing one.
        If IsNothing(documentCb.Pais) Then
            errorMessage = "TipoIva with document without Country"
            Return Nothing
        ElseIf documentCb.Pais.Trim.Length = 0 Then
            errorMessage = "TipoIva with document without Country"
            Return Nothing
        End If

        '2. Obter o 'Paises' associado ao Documento através do ISO3
        Dim paisIso = documentCb.GetPais()
        ' GetPais resolves the header's country record. Its ISO field then decides between the
        ' fixed-rate branch and the postal-code branch.
        If IsNothing(paisIso) Then
            errorMessage = "TipoIva without Country"
            Return Nothing
        End If
        If IsNothing(paisIso.EntityId) Then
            errorMessage = "TipoIva without Country ID"
            Return Nothing
        End If
        If IsNothing(paisIso.ISO) Then
            errorMessage = "TipoIva without Country ISO Code"
            Return Nothing
        ElseIf paisIso.ISO.Trim.Length = 0 Then
            errorMessage = "TipoIva without Country ISO Code"
            Return Nothing
        End If

        ' The comparison is exact, so only "PT" follows the postal-code route; any other ISO
        ' value, including lower-case "pt", gets the built record.
        If paisIso.ISO <> "PT" Then

            '2.1 Não portugal, gera um TipoIva sem Entry para carregar os valores fixos:
            '   Taxa Normal do Concelho (Isento ou Taxa normal)
            '   ou País com Isenção do Cliente/Fornecedor
            taxTable = New TiposIvaTable(ModelContext)
            ' The built record is initialised in memory and returned without being saved.
            ' TaxTableEntry is set to Nothing, so it carries no postal range.
            taxTable.Init()

            ' A rate of 0 gives "Isento de Iva" with Tipo "ISE". Any other rate, e.g. 23, gives
            ' "Taxa Normal", Tipo "NOR" and Taxa 23, with TaxCountryRegion copied from the
            ' country's ISO code.
            taxTable.Descricao = If(Me.Taxa_Iva = 0, "Isento de Iva", "Taxa Normal")
            taxTable.Taxa = CDec(Me.Taxa_Iva)
            taxTable.Tipo = If(Me.Taxa_Iva = 0, "ISE", "NOR")

            taxTable.Activo = True
            taxTable.TaxCountryRegion = paisIso.ISO
            taxTable.TaxTableEntry = Nothing

            Return taxTable
        End If

        ' The postal code must have at least four characters after trimming, because the next step
        ' takes exactly the first four.
        If IsNothing(documentCb.Cod_Postal) Then
            errorMessage = "TipoIva with document without Postal Code"
            Return Nothing
        ElseIf documentCb.Cod_Postal.Trim.Length < 4 Then
            errorMessage = "TipoIva with document without valid Postal Code"
            Return Nothing
        End If

        '3. Obter o ZipCode associado ao Documento através dos 4 primeiros dígitos do Cod_Postal
        zipCode = documentCb.Cod_Postal.Trim.Substring(0, 4)
        ' Only the first four characters of the trimmed postal code are used: " 1000-001 " becomes
        ' "1000" and then 1000. A code such as "A100-200" fails IsNumeric and is rejected.
        If Not IsNumeric(zipCode) Then
            errorMessage = "TipoIva with document without valid Postal Code"
            Return Nothing
        End If
        nZipCode = CInt(zipCode)

        ' Every TiposIva row is loaded without criteria, and the country, range and rate matching
        ' is done in memory over that full set.
        entityContext = New EntityContext(Of TiposIvaTable)(ModelContext, New TiposIvaTable(ModelContext))
        outputCol = entityContext.List()
        If IsNothing(outputCol) Then
            errorMessage = "TipoIva without TiposIva Table"
            Return Nothing
        End If

        ' An empty table is reported the same way as a table that could not be read.
        If outputCol.Count = 0 Then
            errorMessage = "TipoIva without TiposIva Table"
            Return Nothing
        End If

        ' First pass: only rows that carry a TaxTableEntry are checked. The first row in
        ' enumeration order whose range contains the postal number and whose Taxa equals Taxa_Iva
        ' is returned.
        For Each taxTable In outputCol.Values
            If Not IsNothing(taxTable.TaxTableEntry) Then
                '3.1 Obter o intervalo de ZipCodes para o país correspondente ao Documento
                If IsNothing(taxTable.TaxTableEntry) OrElse taxTable.TaxTableEntry.Length <> 0 Then
                    '3.1.1 Isento do Pais, porque não tem Min..Max
                    entryMin = -1
                    ' -1 marks "not parsed". Both bounds must leave this value for the row to be
                    ' usable.
                    entryMax = -1

                    ' A purely numeric entry shorter than 10 characters is a single postal code,
                    ' so "1000" gives min = max = 1000 and matches only postal number 1000.
                    ' Entries of 10 or more characters stay unparsed.
                    If IsNumeric(taxTable.TaxTableEntry) Then
                        '3.1.2. Pais com apenas um ZipCode
                        If taxTable.TaxTableEntry.Length < 10 Then
                            entryMin = CInt(taxTable.TaxTableEntry)
                            entryMax = CInt(taxTable.TaxTableEntry)
                        End If
                    Else
                        '3.1.3. Pais com um intervalo de ZipCodes na forma MIN-MAX, em que podem haver vários digitos de MIN
                        If taxTable.TaxTableEntry.IndexOf("-") <> -1 Then
                            ' Otherwise an entry containing a hyphen is split on every "-".
                            ' Exactly two parts, each 1 to 9 characters and numeric, form an
                            ' inclusive range: "1000-1999" gives 1000 and 1999. An entry such as
                            ' "1000-1999-2" or "-1000" does not give two usable parts, so the
                            ' markers remain -1.
                            Dim entryListMinMax = taxTable.TaxTableEntry.Split("-"c)
                            If entryListMinMax.Length = 2 Then
                                entryMinString = entryListMinMax(0)
                                entryMaxString = entryListMinMax(1)

                                If entryMinString.Length > 0 And entryMinString.Length < 10 And
                                   entryMaxString.Length > 0 And entryMaxString.Length < 10 Then
                                    If IsNumeric(entryMinString) And IsNumeric(entryMaxString) Then
                                        entryMin = CInt(entryMinString)
                                        entryMax = CInt(entryMaxString)
                                    End If
                                End If
                            End If
                        End If
                    End If


                    ' A row whose entry cannot be parsed ends the whole search with an error, so
                    ' rows after it in the enumeration are never examined, even if one would have
                    ' matched.
                    If entryMin = -1 Or entryMax = -1 Then
                        errorMessage = "TipoIva with Invalid ZipCode Interval"
                        Return Nothing
                    End If

                    ' Both bounds are inclusive and the rate must be equal. Postal number 1500
                    ' with entry "1000-1999" and Taxa 23 matches only when Taxa_Iva is 23; the
                    ' same row with Taxa_Iva 6 is skipped and the loop continues.
                    If nZipCode >= entryMin And
                       nZipCode <= entryMax And
                       taxTable.Taxa = Me.Taxa_Iva Then
                        Return taxTable
                    End If
                End If
            End If
        Next

        ' Second pass, reached only when no range row matched: rows with a missing or empty
        ' TaxTableEntry act as country-wide defaults and are matched on rate alone. The first row
        ' with an equal Taxa wins.
        For Each taxTable In outputCol.Values
            Dim entryString As String = If(IsNothing(taxTable.TaxTableEntry), String.Empty, taxTable.TaxTableEntry)
            If entryString.Length <= 0 Then
                '3.2 Existe na base de dados um IVA para o país que não tem qualquer ZipCode associado
                If taxTable.Taxa = Me.Taxa_Iva Then
                    Return taxTable
                End If
            End If
        Next

        ' Neither a range row nor a default row had this postal number and rate combination.
        errorMessage = "TipoIva Not Found in TiposIva Table"
        Return Nothing

    End Function

    ''' <summary>
    ''' Returns the VAT exemption whose Codigo equals RIsencaoCode. When the code is blank, "M17",
    ''' or not found, an empty initialised record is returned. Nothing is returned only when the
    ''' line is not a loaded, live entity.
    ''' </summary>
    Public Function GetIsencaoIva() As IsencoesIvaTable

        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return Nothing
        End If

        ' An absent RIsencaoCode is treated as an empty string, so it takes the blank branch
        ' below.
        Dim Rs As String = If(IsNothing(Me.RIsencaoCode), "", Me.RIsencaoCode)

        ' "M17" is the code that UpdateRIsencao writes to rows whose exemption text was empty;
        ' here it is handled the same as having no exemption.
        If Rs.Trim = "" Or Rs.Trim = "M17" Then
            Dim outputEnt As New IsencoesIvaTable(ModelContext)

            outputEnt.Init()

            Return outputEnt
        End If


        ' The exemption table is queried on Codigo with the untrimmed code. Results are sorted by
        ' Codigo and the first returned entry is used.
        Dim entityContext As New EntityContext(Of IsencoesIvaTable)(ModelContext, New IsencoesIvaTable(ModelContext))
        Dim sortColumns As New Dictionary(Of String, String)
        sortColumns.Add("Codigo", "ASC")
        Dim criteria As New Dictionary(Of String, Object)
        criteria.Add("Codigo", Rs)
        Dim outputCol = entityContext.List(criteria, sortColumns)
        If outputCol.Count > 0 Then
            Return outputCol.First.Value
        End If

        ' An unknown code gives an empty record rather than Nothing, so callers cannot tell "not
        ' found" from "no exemption" by the return value alone.
        Dim obj As New IsencoesIvaTable(ModelContext)

        obj.Init()

        Return obj

    End Function

    ''' <summary>
    ''' Instancia os objetos da tabela DocumentoWorkLnTable correspondentes a ordens de fabrico relacionadas com este objeto
    ''' </summary>
    Public Function GetWorkLines() As Dictionary(Of String, DocumentoWorkLnTable)

        ' Returns the DocumentoWorkLn rows whose CodLinhaDocumento equals this line's EntityId,
        ' unsorted. Nothing is returned when the line is not a loaded, live entity.
        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return Nothing
        End If

        ' The link column holds the line's own key (Codigo_Auto), not the parent document's
        ' Codigo.
        Dim entityContext As New EntityContext(Of DocumentoWorkLnTable)(ModelContext, New DocumentoWorkLnTable(ModelContext))
        Dim criteria As New Dictionary(Of String, Object)
        criteria.Add("CodLinhaDocumento", Me.EntityId)

        Return entityContext.List(criteria)

    End Function

    ''' <summary>
    ''' Instancia os objetos da tabela DocumentoWorkLn2Table correspondentes a ordens de fabrico relacionadas com este objeto
    ''' </summary>
    Public Function GetWorkLines2() As Dictionary(Of String, DocumentoWorkLn2Table)

        ' Same pattern as GetWorkLines for the DocumentoWorkLn2 rows, linked through
        ' CodLinhaDocumento to this line's EntityId.
        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return Nothing
        End If

        Dim entityContext As New EntityContext(Of DocumentoWorkLn2Table)(ModelContext, New DocumentoWorkLn2Table(ModelContext))
        Dim criteria As New Dictionary(Of String, Object)
        criteria.Add("CodLinhaDocumento", Me.EntityId)

        Return entityContext.List(criteria)

    End Function

    ''' <summary>
    ''' Instancia os objetos da tabela DocumentoWorkLn3Table correspondentes a linhas de trabalho de serralharia relacionadas com este objeto
    ''' </summary>
    Public Function GetWorkLines3() As Dictionary(Of String, DocumentoWorkLn3Table)

        ' Same pattern again for the DocumentoWorkLn3 rows, also linked through CodLinhaDocumento.
        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return Nothing
        End If

        Dim entityContext As New EntityContext(Of DocumentoWorkLn3Table)(ModelContext, New DocumentoWorkLn3Table(ModelContext))
        Dim criteria As New Dictionary(Of String, Object)
        criteria.Add("CodLinhaDocumento", Me.EntityId)

        Return entityContext.List(criteria)

    End Function

    ''' <summary>
    ''' Instancia os objetos da tabela AgravamentosLinhaTable relacionados com este objeto
    ''' </summary>
    Public Function GetAgravamentos() As Dictionary(Of String, AgravamentosLinhaTable)

        ' The surcharge rows are linked through their column named Codigo, which holds this line's
        ' EntityId, not this line's own Codigo (the document key).
        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return Nothing
        End If

        Dim entityContext As New EntityContext(Of AgravamentosLinhaTable)(ModelContext, New AgravamentosLinhaTable(ModelContext))
        Dim criteria As New Dictionary(Of String, Object)
        criteria.Add("Codigo", Me.EntityId)

        Return entityContext.List(criteria)

    End Function

    ''' <summary>
    ''' Returns the RincaoVdDocumento rows whose Linha_Doc equals this line's EntityId. Nothing is
    ''' returned for a line that is not loaded or is deleted.
    ''' </summary>
    Public Function GetRincaoVdDocumento() As Dictionary(Of String, RincaoVdDocumentoTable)

        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return Nothing
        End If

        Dim entityContext As New EntityContext(Of RincaoVdDocumentoTable)(ModelContext, New RincaoVdDocumentoTable(ModelContext))
        Dim criteria As New Dictionary(Of String, Object)
        criteria.Add("Linha_Doc", Me.EntityId)

        Return entityContext.List(criteria)

    End Function

    ''' <summary>
    ''' Returns the PerfilVdDocumento rows whose Codigo column equals this line's EntityId; as with
    ''' GetAgravamentos, the link is the line key, not the document key.
    ''' </summary>
    Public Function GetPerfilVdDocumento() As Dictionary(Of String, PerfilVdDocumentoTable)

        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return Nothing
        End If

        Dim entityContext As New EntityContext(Of PerfilVdDocumentoTable)(ModelContext, New PerfilVdDocumentoTable(ModelContext))
        Dim criteria As New Dictionary(Of String, Object)
        criteria.Add("Codigo", Me.EntityId)

        Return entityContext.List(criteria)

    End Function

    ''' <summary>
    ''' Writes straight to the database for this row only: when risencao is an empty string, it
    ''' becomes a single space and risencaoCode becomes "M17". Rows where risencao is NULL or
    ''' already has text are left unchanged. The RIsencao and RIsencaoCode properties of this
    ''' instance are not touched, so they keep their old values until the row is read again.
    ''' </summary>
    Public Function UpdateRIsencao() As Boolean
        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return False
        End If

        Dim cmdText As String
        Dim parameters As System.Collections.Generic.Dictionary(Of System.Data.SqlClient.SqlParameter, Object)
        Dim sqlType As SqlDbType
        Dim outDbSuccess As Boolean

        sqlType = GetDBType(GetPropertyType(Me.TableKey))
        parameters = New Dictionary(Of SqlClient.SqlParameter, Object)

        ' The key column name and table name come from TableMetaSetup; only the key value is sent
        ' as a parameter.
        cmdText = "UPDATE " & Me.TableName &
                  " SET risencao = ' ', risencaoCode = 'M17'" &
                  " WHERE risencao = '' AND " & Me.TableKey & " = @EntityId"

        ' Parameter sizing follows the same rule as GetLinhaNumero; with the numeric Codigo_Auto
        ' key, the unsized branch is the one taken.
        If TableFieldTextSizes.ContainsKey(Me.TableKey) Then
            parameters.Add(New SqlClient.SqlParameter("@EntityId", sqlType, TableFieldTextSizes(Me.TableKey)), Me.EntityId)
        Else
            parameters.Add(New SqlClient.SqlParameter("@EntityId", sqlType), Me.EntityId)
            If TableFieldTextSizes.ContainsKey(Me.TableKey) Then
                parameters.First.Key.Precision = CByte(Math.Truncate(TableFieldDecimalSizes(Me.TableKey)))
                parameters.First.Key.Scale = CByte(TableFieldDecimalSizes(Me.TableKey) - Math.Truncate(TableFieldDecimalSizes(Me.TableKey)))
            End If
        End If

        ' Only the success flag is checked, not the number of affected rows. True therefore means
        ' the statement ran, even if risencao was not empty and nothing changed.
        Me.ModelContext.ExecuteNonQuery(cmdText, parameters, outDbSuccess)

        If outDbSuccess Then
            Return True
        Else
            Me.ModelContext.LogException(Me.ModelContext.LastException)
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes straight to the database for this row only, replacing an empty-string ctrcustos with
    ''' a single space. NULL or non-empty values are left alone, and the CtrCustos property of this
    ''' instance is not updated.
    ''' </summary>
    Public Function UpdateCtrCustos() As Boolean
        If IsNothing(Me.EntityId) Or
           IsNothing(Me.EntityLastDatabaseLoad) Or
           Me.EntityIsDeleted Then
            Return False
        End If

        Dim cmdText As String
        Dim parameters As System.Collections.Generic.Dictionary(Of System.Data.SqlClient.SqlParameter, Object)
        Dim sqlType As SqlDbType
        Dim outDbSuccess As Boolean

        sqlType = GetDBType(GetPropertyType(Me.TableKey))
        parameters = New Dictionary(Of SqlClient.SqlParameter, Object)

        cmdText = "UPDATE " & Me.TableName &
                  " SET ctrcustos = ' '" &
                  " WHERE ctrcustos = '' AND " & Me.TableKey & " = @EntityId"

        If TableFieldTextSizes.ContainsKey(Me.TableKey) Then
            parameters.Add(New SqlClient.SqlParameter("@EntityId", sqlType, TableFieldTextSizes(Me.TableKey)), Me.EntityId)
        Else
            parameters.Add(New SqlClient.SqlParameter("@EntityId", sqlType), Me.EntityId)
            If TableFieldTextSizes.ContainsKey(Me.TableKey) Then
                parameters.First.Key.Precision = CByte(Math.Truncate(TableFieldDecimalSizes(Me.TableKey)))
                parameters.First.Key.Scale = CByte(TableFieldDecimalSizes(Me.TableKey) - Math.Truncate(TableFieldDecimalSizes(Me.TableKey)))
            End If
        End If

        ' As in UpdateRIsencao, True means the statement ran, whether or not the row matched the
        ' empty-string condition.
        Me.ModelContext.ExecuteNonQuery(cmdText, parameters, outDbSuccess)

        If outDbSuccess Then
            Return True
        Else
            Me.ModelContext.LogException(Me.ModelContext.LastException)
            Return False
        End If
    End Function

#End Region

#Region "Table Fields"

    ''' <summary>
    ''' Database-generated key used as the entity key in queries. The setter is Protected, so
    ''' outside code cannot assign it, while Clone and CloneAsNew in this class can.
    ''' </summary>
    Public Property Codigo_Auto As Int64
        Get
            Return _Codigo_Auto
        End Get
        Protected Set(value As Int64)
            _Codigo_Auto = value
        End Set
    End Property
    Private _Codigo_Auto As Int64
    
    ''' <summary>
    ''' Key of the parent document header. GetLinhaNumero groups lines by it, and GetDocumentoCb
    ''' treats values below 1 as "no parent".
    ''' </summary>
    Public Property Codigo As Int64?
        Get
            Return _Codigo
        End Get
        Set(value As Int64?)
            _Codigo = value
        End Set
    End Property
    Private _Codigo As Int64? '(int,null)
    
    ''' <summary>
    ''' Main product code, read by GetProduto as a direct code (PC) or as the Codigo criterion for
    ''' the other types.
    ''' </summary>
    Public Property Cod_Prod As String
        Get
            Return _Cod_Prod
        End Get
        Set(value As String)
            _Cod_Prod = value
        End Set
    End Property
    Private _Cod_Prod As String '(varchar(30),null)
    
    ''' <summary>
    ''' Stored as numeric(10,3), matching the 10.3 size registered in TableMetaSetup.
    ''' </summary>
    Public Property Quantidade As Decimal? '(numeric(10,3),null)
    
    ''' <summary>
    ''' Width of the line. GetProduto and its variants send it as the Med_X criterion and require it
    ''' to be above zero unless gFirst is set.
    ''' </summary>
    Public Property Largura As Integer? '(int,null)
    
    ''' <summary>
    ''' Height of the line, sent as Med_Y, with the same presence and positive-value rule as
    ''' Largura.
    ''' </summary>
    Public Property Altura As Integer? '(int,null)
    
    Public Property CBarras As String '(nvarchar(100),null)
    
    Public Property Area As Decimal? '(numeric(18,3),null)
    
    Public Property Peso_Unit As Decimal? '(numeric(18,3),null)
    
    Public Property Peso_TL As Decimal? '(numeric(18,3),null)
    
    Public Property CodWork As Integer? '(int,null)
    
    Public Property Notas As String '(nvarchar(160),null)
    
    ''' <summary>
    ''' Selects the product lookup branch in GetProduto, GetProduto2 and GetProduto3. Only the exact
    ''' values PC, VS, VD and VT are handled.
    ''' </summary>
    Public Property TpProd As String '(varchar(3),null)
    
    ''' <summary>
    ''' Product code read by GetProdutoCaixaDp; a blank value gives an empty product.
    ''' </summary>
    Public Property CaixaDp As String '(varchar(30),null)
    
    ''' <summary>
    ''' Product code used by GetProduto2, interpreted through the line's TpProd and dimensions.
    ''' </summary>
    Public Property Cod_Prod_Dp As String '(varchar(30),null)
    
    ''' <summary>
    ''' Product code read by GetProdutoCaixaTrp with a direct code lookup.
    ''' </summary>
    Public Property CaixaTrp As String '(varchar(30),null)
    
    ''' <summary>
    ''' Product code used by GetProduto3, interpreted through the line's TpProd and dimensions.
    ''' </summary>
    Public Property Cod_Prod_Trp As String '(varchar(30),null)
    
    Public Property Descricao As String '(nvarchar(250),null)
    
    Public Property ArestaMM As Integer? '(int,null)
    
    Public Property Area_Unit As Decimal? '(numeric(18,3),null)
    
    ''' <summary>
    ''' Price and discount properties start at 0 on a new instance instead of Nothing. Other
    ''' decimals such as Valor1 or Area stay Nothing until assigned.
    ''' </summary>
    Public Property Preco_M2 As Decimal? = 0 '(numeric(18,3),null)
    
    Public Property Preco_Unit As Decimal? = 0 '(numeric(18,3),null)
    
    Public Property Descontos As Decimal? = 0 '(numeric(18,3),False)
    
    Public Property Preco_Total As Decimal? = 0 '(numeric(18,3),null)
    
    Public Property Desconto_1 As Decimal? = 0 '(numeric(18,2),null)
    
    Public Property Desconto_2 As Decimal? = 0 '(numeric(18,2),null)
    
    Public Property Desconto_3 As Decimal? = 0 '(numeric(18,2),null)
    
    Public Property NArestasLarg As Integer? '(int,null)
    
    Public Property NArestasAlt As Integer? '(int,null)
    
    ''' <summary>
    ''' Registered with a maximum length of 1 in TableFieldTextSizes.
    ''' </summary>
    Public Property Instalacao As String '(nvarchar(1),null)

    Public Property NPerfilAlt As Integer? '(int,null)

    Public Property NPerfilLarg As Integer? '(int,null)

    Public Property Forma As String '(varchar(50),null)

    ''' <summary>
    ''' Pronto and Executing start as False on a new instance, while the Optimizado flags below have
    ''' no initialiser and start as Nothing.
    ''' </summary>
    Public Property Pronto As Boolean? = False '(bit,null)

    Public Property Executing As Boolean? = False '(bit,null)

    Public Property Optimizado As Boolean? '(bit,null)

    Public Property Optimizado2 As Boolean? '(bit,null)

    Public Property Optimizado3 As Boolean? '(bit,null)

    ''' <summary>
    ''' Not assigned by CopyData, so a target keeps its own value; Clone does copy it. It is
    ''' separate from the number GetLinhaNumero computes with a query.
    ''' </summary>
    Public Property Linha As Integer? 

    Public Property AreaOptz As Decimal? '(numeric(18,3),null)

    ''' <summary>
    ''' Each of these Export_ flags starts as False. The later _FC flags have no initialiser and
    ''' start as Nothing.
    ''' </summary>
    Public Property Export_GRM As Boolean? = False '(bit,null)

    Public Property Export_GT As Boolean? = False '(bit,null)

    Public Property Export_GTO As Boolean? = False '(bit,null)

    Public Property Export_OP As Boolean? = False '(bit,null)

    Public Property Export_OPNC As Boolean? = False '(bit,null)

    Public Property Export_OPM As Boolean? = False '(bit,null)

    Public Property Export_FT As Boolean? = False '(bit,null)

    Public Property Export_ORC As Boolean? = False '(bit,null)

    Public Property Export_OPMT As Boolean? = False '(bit,null)

    Public Property Export_NTD As Boolean? = False '(bit,null)

    Public Property Export_NTC As Boolean? = False '(bit,null)

    Public Property Export_VND As Boolean? = False '(bit,null)

    Public Property CodGRM As String '(nvarchar(100),null)

    Public Property CodGT As String '(nvarchar(100),null)

    Public Property CodGTO As String '(nvarchar(100),null)

    Public Property CodOP As String '(nvarchar(100),null)

    Public Property CodOPNC As String '(nvarchar(100),null)

    Public Property CodOPM As String '(nvarchar(100),null)

    Public Property CodFT As String '(nvarchar(100),null)

    Public Property CodORC As String '(nvarchar(100),null)

    Public Property CodOPMT As String '(nvarchar(100),null)

    Public Property CodNTD As String '(nvarchar(100),null)

    Public Property CodNTC As String '(nvarchar(100),null)

    Public Property CodVND As String '(nvarchar(100),null)

    Public Property Prioritario As Boolean? = False '(bit,null)

    Public Property Export_DEV As Boolean? = False '(bit,null)

    Public Property Export_ENC As Boolean? = False '(bit,null)

    Public Property Export_EMP As Boolean? = False '(bit,null)

    Public Property CodDEV As String '(nvarchar(100),null)

    Public Property CodENC As String '(nvarchar(100),null)

    Public Property CodEMP As String '(nvarchar(100),null)

    Public Property QuantProduzir As Integer? 

    Public Property ArestaMM_2 As Integer? 

    Public Property ArestaMM_3 As Integer? 

    Public Property QuantProduzido As Integer? 

    Public Property UMedida As String '(nvarchar(50),null)

    Public Property Valor1 As Decimal? '(numeric(18,3),null)

    Public Property Valor2 As Decimal? '(numeric(18,3),null)

    Public Property Valor3 As Decimal? '(numeric(18,3),null)

    Public Property PrecoBase As Decimal? = 0 '(numeric(18,3),false)

    Public Property ValorCXDP As Decimal? '(numeric(18,3),null)

    Public Property ValorCXTP As Decimal? '(numeric(18,3),null)

    Public Property PrecoManual As Boolean? = False '(bit,null)

    ''' <summary>
    ''' Must be present for GetTipoIva3, which compares it for equality with each TiposIva record's
    ''' Taxa and builds a fixed-rate record from it outside PT.
    ''' </summary>
    Public Property Taxa_Iva As Decimal? '(numeric(18,3),null)

    Public Property Valor_Iva As Decimal? '(numeric(18,3),null)

    Public Property Referencia As String 

    Public Property Agravamentos As Boolean? 

    Public Property LargOpti_1 As Integer? 

    Public Property LargOpti_2 As Integer? 

    Public Property AltOpti_1 As Integer? 

    Public Property AltOpti_2 As Integer? 

    Public Property LargOpti_3 As Integer? 

    Public Property AltOpti_3 As Integer? 

    Public Property Decalado As Boolean? 

    Public Property Area_Unit_Optz As Decimal? 

    Public Property Area_Total_Optz As Decimal? 

    Public Property Peso_Unit_Optz As Decimal? 

    Public Property Peso_Total_Optz As Decimal? 

    Public Property Cod_NC As String '(nvarchar(100),null)

    Public Property Export_NC As Boolean? = False '(bit,null)

    Public Property CodFornecedor As String '(nvarchar(10),null)

    Public Property Export_FT_FC As Boolean? '(bit,null)

    Public Property CodFT_FC As String '(nvarchar(100),null)

    Public Property Export_GRM_FC As Boolean? '(bit,null)

    Public Property CodGRM_FC As String '(nvarchar(100),null)

    Public Property Export_GT_FC As Boolean? '(bit,null)

    Public Property CodGT_FC As String '(nvarchar(100),null)

    Public Property Export_GTO_FC As Boolean? '(bit,null)

    Public Property CodGTO_FC As String '(nvarchar(100),null)

    Public Property Export_VND_FC As Boolean? '(bit,null)

    Public Property CodVND_FC As String '(nvarchar(100),null)

    ''' <summary>
    ''' Key passed to ModoCalculoTable by GetModoCalculo; registered with a maximum length of 3.
    ''' </summary>
    Public Property MdCalc As String '(nvarchar(3),null)

    Public Property ChMdCalc As Boolean? 

    Public Property CPrdDesc As String '(nvarchar(20),null)

    Public Property QtCPrd As String '(nvarchar(3),null)

    Public Property Quant_Seguranca As Integer? 

    Public Property Cod_Lote As String '(nvarchar(50),null)

    ''' <summary>
    ''' Exemption text. UpdateRIsencao changes an empty string in the database to a single space.
    ''' </summary>
    Public Property RIsencao As String '(nvarchar(150),null)

    Public Property Orig_Retalhos As String '(nvarchar(100),null)

    Public Property VChapa As Boolean? '(bit,null)

    Public Property CtrCustos As String '(nvarchar(20),null)

    Public Property BLOQUEIA_EXPORTACOES As Boolean? '(bit,null)

    Public Property CodigoExternoClienteCbId As Int64? 

    Public Property CodigoExternoClienteCbCode As String '(nvarchar(50),null)

    ''' <summary>
    ''' Copied by Clone but not by CopyData.
    ''' </summary>
    Public Property LineOrder As Int64? '(bigint,null)

    Public Property Export_FTA As Boolean? = False '(bit,False)

    Public Property CodFTA As String '(nvarchar(100),null)

    Public Property Export_NTCA As Boolean? = False '(bit,False)

    Public Property CodNTCA As String '(nvarchar(100),null)

    Public Property GroupedExternalCodeHeaderId As Integer? '(int,null)

    Public Property GroupedExternalCodeHeaderCode As String '(nvarchar(30),null)

    Public Property GroupedExternalCodeHeaderQuantity As Decimal? '(numeric(10,3),null)

    ''' <summary>
    ''' GetProduto and its variants match on Largura and Altura, not on these values.
    ''' </summary>
    Public Property VLargura As Integer? '(int,null)

    Public Property VAltura As Integer? '(int,null)

    ''' <summary>
    ''' GetTipoIva3 does not read or write this property; it sets TaxCountryRegion only on the
    ''' record it builds.
    ''' </summary>
    Public Property TaxCountryRegion As String '(nvarchar(5),null)

    Public Property TaxCode As String '(nvarchar(10),null)

    Public Property QuantProduzir_2 As Integer? '(int,null)

    Public Property QuantProduzido_2 As Integer? '(int,null)

    Public Property QuantProduzir_3 As Integer? '(int,null)

    Public Property QuantProduzido_3 As Integer? '(int,null)

    Public Property OFM_StockOut_IDs As String '(nvarchar(255),null)

    Public Property OFM_StockIn As String '(nvarchar(255),null)
    
    Public Property OFM_Garbage As String '(nvarchar(255),null)

    ''' <summary>
    ''' Read by GetUniqueProduct, which loads the product only when the value is present and above
    ''' zero.
    ''' </summary>
    Public Property UniqueProductID As Int64? 
    
    Public Property UniqueProductCode As String 

    ''' <summary>
    ''' Exemption code read by GetIsencaoIva. Blank or "M17" means no exemption record;
    ''' UpdateRIsencao writes "M17" in the database.
    ''' </summary>
    Public Property RIsencaoCode As String 
    
    Public Property Export_FR As Boolean? = False '(bit,null)

    Public Property CodFR As String '(nvarchar(100),null)

#End Region

#Region "Clone"

    ''' <summary>
    ''' Builds a new initialised instance on the same ModelContext and assigns EntityId, Codigo_Auto
    ''' and the column properties one by one. Any column added to the class has to be added here and
    ''' in CopyData, or copies will silently lose it.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim newEnt As New DocumentoLnTable(ModelContext)
        newEnt.Init()

        ' Copying EntityId makes the clone point at the same database row as the original.
        newEnt.EntityId = Me.EntityId


        newEnt.Codigo_Auto = Me.Codigo_Auto
        newEnt.Codigo = Me.Codigo
        newEnt.Cod_Prod = Me.Cod_Prod
        newEnt.Quantidade = Me.Quantidade
        newEnt.Largura = Me.Largura
        newEnt.Altura = Me.Altura
        newEnt.CBarras = Me.CBarras
        newEnt.Area = Me.Area
        newEnt.Peso_Unit = Me.Peso_Unit
        newEnt.Peso_TL = Me.Peso_TL
        newEnt.CodWork = Me.CodWork
        newEnt.Notas = Me.Notas
        newEnt.TpProd = Me.TpProd
        newEnt.CaixaDp = Me.CaixaDp
        newEnt.Cod_Prod_Dp = Me.Cod_Prod_Dp
        newEnt.CaixaTrp = Me.CaixaTrp
        newEnt.Cod_Prod_Trp = Me.Cod_Prod_Trp
        newEnt.Descricao = Me.Descricao
        newEnt.ArestaMM = Me.ArestaMM
        newEnt.Area_Unit = Me.Area_Unit
        newEnt.Preco_M2 = Me.Preco_M2
        newEnt.Preco_Unit = Me.Preco_Unit
        newEnt.Descontos = Me.Descontos
        newEnt.Preco_Total = Me.Preco_Total
        newEnt.Desconto_1 = Me.Desconto_1
        newEnt.Desconto_2 = Me.Desconto_2
        newEnt.Desconto_3 = Me.Desconto_3
        newEnt.NArestasLarg = Me.NArestasLarg
        newEnt.NArestasAlt = Me.NArestasAlt
        newEnt.Instalacao = Me.Instalacao
        newEnt.NPerfilAlt = Me.NPerfilAlt
        newEnt.NPerfilLarg = Me.NPerfilLarg
        newEnt.Forma = Me.Forma
        newEnt.Pronto = Me.Pronto
        newEnt.Executing = Me.Executing
        newEnt.Optimizado = Me.Optimizado
        newEnt.Optimizado2 = Me.Optimizado2
        newEnt.Optimizado3 = Me.Optimizado3
        newEnt.Linha = Me.Linha
        newEnt.AreaOptz = Me.AreaOptz
        newEnt.Export_GRM = Me.Export_GRM
        newEnt.Export_GT = Me.Export_GT
        newEnt.Export_GTO = Me.Export_GTO
        newEnt.Export_OP = Me.Export_OP
        newEnt.Export_OPNC = Me.Export_OPNC
        newEnt.Export_OPM = Me.Export_OPM
        newEnt.Export_FT = Me.Export_FT
        newEnt.Export_ORC = Me.Export_ORC
        newEnt.Export_OPMT = Me.Export_OPMT
        newEnt.Export_NTD = Me.Export_NTD
        newEnt.Export_NTC = Me.Export_NTC
        newEnt.Export_VND = Me.Export_VND
        newEnt.Export_FR = Me.Export_FR
        newEnt.CodGRM = Me.CodGRM
        newEnt.CodGT = Me.CodGT
        newEnt.CodGTO = Me.CodGTO
        newEnt.CodOP = Me.CodOP
        newEnt.CodOPNC = Me.CodOPNC
        newEnt.CodOPM = Me.CodOPM
        newEnt.CodFT = Me.CodFT
        newEnt.CodORC = Me.CodORC
        newEnt.CodOPMT = Me.CodOPMT
        newEnt.CodNTD = Me.CodNTD
        newEnt.CodNTC = Me.CodNTC
        newEnt.CodVND = Me.CodVND
        newEnt.CodFR = Me.CodFR
        newEnt.Prioritario = Me.Prioritario
        newEnt.Export_DEV = Me.Export_DEV
        newEnt.Export_ENC = Me.Export_ENC
        newEnt.Export_EMP = Me.Export_EMP
        newEnt.CodDEV = Me.CodDEV
        newEnt.CodENC = Me.CodENC
        newEnt.CodEMP = Me.CodEMP
        newEnt.QuantProduzir = Me.QuantProduzir
        newEnt.ArestaMM_2 = Me.ArestaMM_2
        newEnt.ArestaMM_3 = Me.ArestaMM_3
        newEnt.QuantProduzido = Me.QuantProduzido
        newEnt.UMedida = Me.UMedida
        newEnt.Valor1 = Me.Valor1
        newEnt.Valor2 = Me.Valor2
        newEnt.Valor3 = Me.Valor3
        newEnt.PrecoBase = Me.PrecoBase
        newEnt.ValorCXDP = Me.ValorCXDP
        newEnt.ValorCXTP = Me.ValorCXTP
        newEnt.PrecoManual = Me.PrecoManual
        newEnt.Taxa_Iva = Me.Taxa_Iva
        newEnt.Valor_Iva = Me.Valor_Iva
        newEnt.Referencia = Me.Referencia
        newEnt.Agravamentos = Me.Agravamentos
        newEnt.LargOpti_1 = Me.LargOpti_1
        newEnt.LargOpti_2 = Me.LargOpti_2
        newEnt.AltOpti_1 = Me.AltOpti_1
        newEnt.AltOpti_2 = Me.AltOpti_2
        newEnt.LargOpti_3 = Me.LargOpti_3
        newEnt.AltOpti_3 = Me.AltOpti_3
        newEnt.Decalado = Me.Decalado
        newEnt.Area_Unit_Optz = Me.Area_Unit_Optz
        newEnt.Area_Total_Optz = Me.Area_Total_Optz
        newEnt.Peso_Unit_Optz = Me.Peso_Unit_Optz
        newEnt.Peso_Total_Optz = Me.Peso_Total_Optz
        newEnt.Cod_NC = Me.Cod_NC
        newEnt.Export_NC = Me.Export_NC
        newEnt.CodFornecedor = Me.CodFornecedor
        newEnt.Export_FT_FC = Me.Export_FT_FC
        newEnt.CodFT_FC = Me.CodFT_FC
        newEnt.Export_GRM_FC = Me.Export_GRM_FC
        newEnt.CodGRM_FC = Me.CodGRM_FC
        newEnt.Export_GT_FC = Me.Export_GT_FC
        newEnt.CodGT_FC = Me.CodGT_FC
        newEnt.Export_GTO_FC = Me.Export_GTO_FC
        newEnt.CodGTO_FC = Me.CodGTO_FC
        newEnt.Export_VND_FC = Me.Export_VND_FC
        newEnt.CodVND_FC = Me.CodVND_FC
        newEnt.MdCalc = Me.MdCalc
        newEnt.ChMdCalc = Me.ChMdCalc
        newEnt.CPrdDesc = Me.CPrdDesc
        newEnt.QtCPrd = Me.QtCPrd
        newEnt.Quant_Seguranca = Me.Quant_Seguranca
        newEnt.Cod_Lote = Me.Cod_Lote
        newEnt.RIsencao = Me.RIsencao
        newEnt.RIsencaoCode = Me.RIsencaoCode
        newEnt.Orig_Retalhos = Me.Orig_Retalhos
        newEnt.VChapa = Me.VChapa
        newEnt.CtrCustos = Me.CtrCustos
        newEnt.BLOQUEIA_EXPORTACOES = Me.BLOQUEIA_EXPORTACOES
        newEnt.CodigoExternoClienteCbId = Me.CodigoExternoClienteCbId
        newEnt.CodigoExternoClienteCbCode = Me.CodigoExternoClienteCbCode
        newEnt.LineOrder = Me.LineOrder
        newEnt.Export_FTA = Me.Export_FTA
        newEnt.CodFTA = Me.CodFTA
        newEnt.Export_NTCA = Me.Export_NTCA
        newEnt.CodNTCA = Me.CodNTCA
        newEnt.GroupedExternalCodeHeaderId = Me.GroupedExternalCodeHeaderId
        newEnt.GroupedExternalCodeHeaderCode = Me.GroupedExternalCodeHeaderCode
        newEnt.GroupedExternalCodeHeaderQuantity = Me.GroupedExternalCodeHeaderQuantity
        newEnt.VLargura = Me.VLargura
        newEnt.VAltura = Me.VAltura
        newEnt.TaxCountryRegion = Me.TaxCountryRegion
        newEnt.TaxCode = Me.TaxCode
        newEnt.QuantProduzir_2 = Me.QuantProduzir_2
        newEnt.QuantProduzido_2 = Me.QuantProduzido_2
        newEnt.QuantProduzir_3 = Me.QuantProduzir_3
        newEnt.QuantProduzido_3 = Me.QuantProduzido_3
        newEnt.OFM_StockOut_IDs = Me.OFM_StockOut_IDs
        newEnt.OFM_StockIn = Me.OFM_StockIn
        newEnt.OFM_Garbage = Me.OFM_Garbage
        newEnt.UniqueProductID = Me.UniqueProductID
        newEnt.UniqueProductCode = Me.UniqueProductCode

        Return newEnt
    End Function

    ''' <summary>
    ''' Produces a copy with no database identity: EntityId becomes Nothing and Codigo_Auto 0.
    ''' Codigo is kept, so the copy still belongs to the same parent document.
    ''' </summary>
    Public Function CloneAsNew() As Object
        Dim newEnt As DocumentoLnTable

        ' Clone returns Object; the result is assigned to a DocumentoLnTable variable so that the
        ' identity fields can be cleared.
        newEnt = Me.Clone()
        newEnt.EntityId = Nothing
        newEnt.Codigo_Auto = 0

        Return newEnt
    End Function

#End Region

#Region "Shared Functionality"

    ''' <summary>
    ''' Overwrites this instance's column values with those of another line. EntityId and
    ''' Codigo_Auto are left alone, so this instance still points at its own row. Codigo is copied,
    ''' which moves this line to the source's document. Linha and LineOrder are not copied, and a
    ''' Nothing argument throws NullReferenceException on the first access.
    ''' </summary>
    Public Sub CopyData(ByVal documentoLn As DocumentoLnTable)
        Me.Codigo = documentoLn.Codigo
        Me.Cod_Prod = documentoLn.Cod_Prod
        Me.Quantidade = documentoLn.Quantidade
        Me.Largura = documentoLn.Largura
        Me.Altura = documentoLn.Altura
        Me.CBarras = documentoLn.CBarras
        Me.Area = documentoLn.Area
        Me.Peso_Unit = documentoLn.Peso_Unit
        Me.Peso_TL = documentoLn.Peso_TL
        Me.CodWork = documentoLn.CodWork
        Me.Notas = documentoLn.Notas
        Me.TpProd = documentoLn.TpProd
        Me.CaixaDp = documentoLn.CaixaDp
        Me.Cod_Prod_Dp = documentoLn.Cod_Prod_Dp
        Me.CaixaTrp = documentoLn.CaixaTrp
        Me.Cod_Prod_Trp = documentoLn.Cod_Prod_Trp
        Me.Descricao = documentoLn.Descricao
        Me.ArestaMM = documentoLn.ArestaMM
        Me.Area_Unit = documentoLn.Area_Unit
        Me.Preco_M2 = documentoLn.Preco_M2
        Me.Preco_Unit = documentoLn.Preco_Unit
        Me.Descontos = documentoLn.Descontos
        Me.Preco_Total = documentoLn.Preco_Total
        Me.Desconto_1 = documentoLn.Desconto_1
        Me.Desconto_2 = documentoLn.Desconto_2
        Me.Desconto_3 = documentoLn.Desconto_3
        Me.NArestasLarg = documentoLn.NArestasLarg
        Me.NArestasAlt = documentoLn.NArestasAlt
        Me.Instalacao = documentoLn.Instalacao
        Me.NPerfilAlt = documentoLn.NPerfilAlt
        Me.NPerfilLarg = documentoLn.NPerfilLarg
        Me.Forma = documentoLn.Forma
        Me.Pronto = documentoLn.Pronto
        Me.Executing = documentoLn.Executing
        Me.Optimizado = documentoLn.Optimizado
        Me.Optimizado2 = documentoLn.Optimizado2
        Me.Optimizado3 = documentoLn.Optimizado3
        Me.AreaOptz = documentoLn.AreaOptz
        Me.Export_GRM = documentoLn.Export_GRM
        Me.Export_GT = documentoLn.Export_GT
        Me.Export_GTO = documentoLn.Export_GTO
        Me.Export_OP = documentoLn.Export_OP
        Me.Export_OPNC = documentoLn.Export_OPNC
        Me.Export_OPM = documentoLn.Export_OPM
        Me.Export_FT = documentoLn.Export_FT
        Me.Export_ORC = documentoLn.Export_ORC
        Me.Export_OPMT = documentoLn.Export_OPMT
        Me.Export_NTD = documentoLn.Export_NTD
        Me.Export_NTC = documentoLn.Export_NTC
        Me.Export_VND = documentoLn.Export_VND
        Me.Export_FR = documentoLn.Export_FR
        Me.CodGRM = documentoLn.CodGRM
        Me.CodGT = documentoLn.CodGT
        Me.CodGTO = documentoLn.CodGTO
        Me.CodOP = documentoLn.CodOP
        Me.CodOPNC = documentoLn.CodOPNC
        Me.CodOPM = documentoLn.CodOPM
        Me.CodFT = documentoLn.CodFT
        Me.CodORC = documentoLn.CodORC
        Me.CodOPMT = documentoLn.CodOPMT
        Me.CodNTD = documentoLn.CodNTD
        Me.CodNTC = documentoLn.CodNTC
        Me.CodVND = documentoLn.CodVND
        Me.CodFR = documentoLn.CodFR
        Me.Prioritario = documentoLn.Prioritario
        Me.Export_DEV = documentoLn.Export_DEV
        Me.Export_ENC = documentoLn.Export_ENC
        Me.Export_EMP = documentoLn.Export_EMP
        Me.CodDEV = documentoLn.CodDEV
        Me.CodENC = documentoLn.CodENC
        Me.CodEMP = documentoLn.CodEMP
        Me.QuantProduzir = documentoLn.QuantProduzir
        Me.ArestaMM_2 = documentoLn.ArestaMM_2
        Me.ArestaMM_3 = documentoLn.ArestaMM_3
        Me.QuantProduzido = documentoLn.QuantProduzido
        Me.UMedida = documentoLn.UMedida
        Me.Valor1 = documentoLn.Valor1
        Me.Valor2 = documentoLn.Valor2
        Me.Valor3 = documentoLn.Valor3
        Me.PrecoBase = documentoLn.PrecoBase
        Me.ValorCXDP = documentoLn.ValorCXDP
        Me.ValorCXTP = documentoLn.ValorCXTP
        Me.PrecoManual = documentoLn.PrecoManual
        Me.Taxa_Iva = documentoLn.Taxa_Iva
        Me.Valor_Iva = documentoLn.Valor_Iva
        Me.Referencia = documentoLn.Referencia
        Me.Agravamentos = documentoLn.Agravamentos
        Me.LargOpti_1 = documentoLn.LargOpti_1
        Me.LargOpti_2 = documentoLn.LargOpti_2
        Me.AltOpti_1 = documentoLn.AltOpti_1
        Me.AltOpti_2 = documentoLn.AltOpti_2
        Me.LargOpti_3 = documentoLn.LargOpti_3
        Me.AltOpti_3 = documentoLn.AltOpti_3
        Me.Decalado = documentoLn.Decalado
        Me.Area_Unit_Optz = documentoLn.Area_Unit_Optz
        Me.Area_Total_Optz = documentoLn.Area_Total_Optz
        Me.Peso_Unit_Optz = documentoLn.Peso_Unit_Optz
        Me.Peso_Total_Optz = documentoLn.Peso_Total_Optz
        Me.Cod_NC = documentoLn.Cod_NC
        Me.Export_NC = documentoLn.Export_NC
        Me.CodFornecedor = documentoLn.CodFornecedor
        Me.Export_FT_FC = documentoLn.Export_FT_FC
        Me.CodFT_FC = documentoLn.CodFT_FC
        Me.Export_GRM_FC = documentoLn.Export_GRM_FC
        Me.CodGRM_FC = documentoLn.CodGRM_FC
        Me.Export_GT_FC = documentoLn.Export_GT_FC
        Me.CodGT_FC = documentoLn.CodGT_FC
        Me.Export_GTO_FC = documentoLn.Export_GTO_FC
        Me.CodGTO_FC = documentoLn.CodGTO_FC
        Me.Export_VND_FC = documentoLn.Export_VND_FC
        Me.CodVND_FC = documentoLn.CodVND_FC
        Me.MdCalc = documentoLn.MdCalc
        Me.ChMdCalc = documentoLn.ChMdCalc
        Me.CPrdDesc = documentoLn.CPrdDesc
        Me.QtCPrd = documentoLn.QtCPrd
        Me.Quant_Seguranca = documentoLn.Quant_Seguranca
        Me.Cod_Lote = documentoLn.Cod_Lote
        Me.RIsencao = documentoLn.RIsencao
        Me.RIsencaoCode = documentoLn.RIsencaoCode
        Me.Orig_Retalhos = documentoLn.Orig_Retalhos
        Me.VChapa = documentoLn.VChapa
        Me.CtrCustos = documentoLn.CtrCustos
        Me.BLOQUEIA_EXPORTACOES = documentoLn.BLOQUEIA_EXPORTACOES
        Me.CodigoExternoClienteCbId = documentoLn.CodigoExternoClienteCbId
        Me.CodigoExternoClienteCbCode = documentoLn.CodigoExternoClienteCbCode
        Me.Export_FTA = documentoLn.Export_FTA
        Me.CodFTA = documentoLn.CodFTA
        Me.Export_NTCA = documentoLn.Export_NTCA
        Me.CodNTCA = documentoLn.CodNTCA
        Me.GroupedExternalCodeHeaderId = documentoLn.GroupedExternalCodeHeaderId
        Me.GroupedExternalCodeHeaderCode = documentoLn.GroupedExternalCodeHeaderCode
        Me.GroupedExternalCodeHeaderQuantity = documentoLn.GroupedExternalCodeHeaderQuantity
        Me.VLargura = documentoLn.VLargura
        Me.VAltura = documentoLn.VAltura
        Me.TaxCountryRegion = documentoLn.TaxCountryRegion
        Me.TaxCode = documentoLn.TaxCode
        Me.QuantProduzir_2 = documentoLn.QuantProduzir_2
        Me.QuantProduzido_2 = documentoLn.QuantProduzido_2
        Me.QuantProduzir_3 = documentoLn.QuantProduzir_3
        Me.QuantProduzido_3 = documentoLn.QuantProduzido_3
        Me.OFM_StockOut_IDs = documentoLn.OFM_StockOut_IDs
        Me.OFM_StockIn = documentoLn.OFM_StockIn
        Me.OFM_Garbage = documentoLn.OFM_Garbage
        Me.UniqueProductID = documentoLn.UniqueProductID
        Me.UniqueProductCode = documentoLn.UniqueProductCode
    End Sub

#End Region

End Class

End Namespace
