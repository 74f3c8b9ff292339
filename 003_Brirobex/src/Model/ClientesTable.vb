' Maps one row of the clientes table to an entity and adds lookups that fetch the records a client
' refers to. TableMetaSetup gives the AbstractEntity base the table name, both keys and the text
' and decimal column sizes, and GetCredito reads one of those sizes back to size a query
' parameter. Every lookup first requires the entity to have an id and an EntityLastDatabaseLoad
' value and not be deleted, so it must be loaded before use. Most lookups return a blank Init'd
' entity when the client's reference column is empty, a loaded entity when Refresh or List
' succeeds, and Nothing when a query fails. GetPrecoInfo builds on GetAtipica to lay
' client-specific values over a price table line.
Namespace Model
    Public Class ClientesTable
        Inherits AbstractEntity

        'DB COLUMNS
        Private _Codigo As Int64
        ''' <summary>
        ''' The setter is Protected, so only this class and its base can assign the key that
        ''' TableMetaSetup names as TableKey; outside code can only read it.
        ''' </summary>
        Public Property Codigo As Int64
            Get
                Return _Codigo
            End Get
            Protected Set(value As Int64)
                _Codigo = value
            End Set
        End Property
        ''' <summary>
        ''' Column properties are auto-implemented and carry their database column names unchanged,
        ''' so a rename here has to match the column and any string key that refers to it, such as
        ''' the names in TableMetaSetup and the filter keys in the lookups below.
        ''' </summary>
        Public Property Nome_Cliente As String
        Public Property Nome_Firma As String
        Public Property Morada As String
        Public Property Localidade As String
        Public Property Cod_Postal As String
        Public Property Cidade As String
        Public Property Distrito As String
        Public Property Email As String
        Public Property Telefone_1 As String
        Public Property Telefone_2 As String
        Public Property Telemovel As String
        Public Property Fax As String
        Public Property Morada_2 As String
        Public Property Localidade_2 As String
        Public Property Cod_Postal_2 As String
        Public Property Cidade_2 As String
        Public Property Distrito_2 As String
        Public Property NIF As String
        Public Property Contacto As String
        Public Property Data_Criacao As Date?
        Public Property Criado_por As String
        Public Property Pais As String
        Public Property Moeda As String
        Public Property Observacoes As String
        ''' <summary>
        ''' Nullable flags start with an initializer rather than Nothing: Activo, Preco_Grossista,
        ''' Estrangeiro, ClientePP and UsaPBaseCliente start False, and Nacional starts True, until
        ''' a load overwrites them.
        ''' </summary>
        Public Property Activo As Boolean? = False
        Public Property Zona_Cliente As Integer?
        Public Property Nome_Banco As String
        Public Property NIB As String
        Public Property Morada_Banco As String
        Public Property Localidade_Banco As String
        Public Property Cod_Postal_Banco As String
        Public Property Distrito_Banco As String
        Public Property Grupo_Clientes As Byte?
        Public Property Pagamento As String
        Public Property Tipo_Rappel As String
        Public Property Limite_Credito As Decimal?
        Public Property Preco_Grossista As Boolean? = False
        Public Property Dias_Pagamento As Int16?
        Public Property Desconto_PP As Decimal?
        Public Property Tipo_Cliente As Byte?
        Public Property Tipo_IVA As String
        Public Property Serie_Facturas As String
        Public Property NCopias As Byte?
        Public Property Codigo_Manual As String
        Public Property IBAN As String
        Public Property SWIFT As String
        Public Property Nacional As Boolean? = True
        Public Property Estrangeiro As Boolean? = False
        Public Property Desconto_1 As Decimal?
        Public Property Desconto_2 As Decimal?
        Public Property Desconto_3 As Decimal?
        Public Property ClientePP As Boolean? = False
        Public Property www As String
        Public Property Tb_Precos As Int64?
        ''' <summary>
        ''' Many numeric columns from here down start at 0 instead of Nothing, so a new, unloaded
        ''' entity has zeros rather than nulls in these fields.
        ''' </summary>
        Public Property SelfBillingIndicator As Integer? = 0
        Public Property RIsencao As String
        Public Property VEND As String
        Public Property DescVS As Decimal?
        Public Property DescVD As Decimal?
        Public Property DescVT As Decimal?
        Public Property DescPC As Decimal?
        Public Property DescVTp As Decimal?
        Public Property Percent_Retencao As Decimal? = 0
        Public Property Multiplo_Simples As Decimal? = 0
        Public Property Multiplo_Duplo As Decimal? = 0
        Public Property Multiplo_Triplo As Decimal? = 0
        Public Property Multiplo_Temperado As Decimal? = 0
        Public Property Multiplo_Impresso As Decimal? = 0
        Public Property AreaVSmin As Decimal? = 0
        Public Property AreaVDmin As Decimal? = 0
        Public Property AreaVTmin As Decimal? = 0
        Public Property AreaVTempMin As Decimal? = 0
        Public Property AreaVImin As Decimal? = 0
        Public Property AgrAMVS As Integer? = 0
        Public Property AgrAMVD As Integer? = 0
        Public Property AgrAMVT As Integer? = 0
        Public Property AgrAMVTMP As Integer? = 0
        Public Property AgrAMVI As Integer? = 0
        Public Property LimAgrAMVS As Decimal? = 0
        Public Property LimAgrAMVD As Decimal? = 0
        Public Property LimAgrAMVT As Decimal? = 0
        Public Property LimAgrAMVTMP As Decimal? = 0
        Public Property LimAgrAMVI As Decimal? = 0
        Public Property AreaVLmin As Decimal? = 0
        Public Property AgrAMVL As Integer? = 0
        Public Property LimAgrAMVL As Decimal? = 0
        Public Property Multiplo_Laminado As Decimal? = 0
        Public Property Vd_Duplo_Base As String
        Public Property Caixa_Base As String
        Public Property Vd_Duplo_Preco_Base As Decimal? = 0
        Public Property UsaPBaseCliente As Boolean? = False
        Public Property GPS1 As String
        Public Property GPS2 As String
        ''' <summary>
        ''' Plain Boolean, not nullable like the other flags, so it can never hold Nothing and
        ''' defaults to False.
        ''' </summary>
        Public Property PagAtrasoBloqueiaDocs As Boolean
        Public Property RIsencaoCode As String
        'DB COLUMNS -END-------------------

        Public Sub New(ModelContext As ModelContext, Optional id As Object = Nothing, Optional id2 As Object = Nothing)
            ' id and id2 go to AbstractEntity unchanged. The lookups below use the same pattern
            ' for related entities: build with a key and call Refresh, or build with no key and
            ' call Init to get a blank instance.
            MyBase.New(ModelContext, id, id2)
        End Sub

        ''' <summary>
        ''' Called by the base to describe the table; the keys and sizes set here are what the base
        ''' and GetCredito read when building SQL for this entity.
        ''' </summary>
        Protected Overrides Sub TableMetaSetup()
            TableName = "clientes"
            TableKey = "Codigo"
            TableKey2 = "Codigo_Manual"
            ' TableKey2 gives the entity a second key, Codigo_Manual, next to the auto-flagged
            ' Codigo key.
            TableIsKeyAuto = True

            ' Text columns are registered with their maximum lengths. GetCredito reads the
            ' Codigo_Manual entry (10) to size its SqlParameter, so changing a size here changes
            ' the parameters built from it.
            TableFieldTextSizes.Add("Nome_Cliente", 100)
            TableFieldTextSizes.Add("Nome_Firma", 100)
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
            TableFieldTextSizes.Add("Morada_2", 100)
            TableFieldTextSizes.Add("Localidade_2", 50)
            TableFieldTextSizes.Add("Cod_Postal_2", 8)
            TableFieldTextSizes.Add("Cidade_2", 50)
            TableFieldTextSizes.Add("Distrito_2", 50)
            TableFieldTextSizes.Add("NIF", 20)
            TableFieldTextSizes.Add("Contacto", 100)
            TableFieldTextSizes.Add("Criado_por", 50)
            TableFieldTextSizes.Add("Pais", 30)
            TableFieldTextSizes.Add("Moeda", 3)
            TableFieldTextSizes.Add("Observacoes", 1000)
            TableFieldTextSizes.Add("Nome_Banco", 30)
            TableFieldTextSizes.Add("NIB", 25)
            TableFieldTextSizes.Add("Morada_Banco", 50)
            TableFieldTextSizes.Add("Localidade_Banco", 20)
            TableFieldTextSizes.Add("Cod_Postal_Banco", 15)
            TableFieldTextSizes.Add("Distrito_Banco", 20)
            TableFieldTextSizes.Add("Pagamento", 3)
            TableFieldTextSizes.Add("Tipo_Rappel", 2)
            TableFieldTextSizes.Add("Tipo_IVA", 3)
            ' Serie_Facturas and Moeda are very short columns, 1 and 3 characters.
            TableFieldTextSizes.Add("Serie_Facturas", 1)
            TableFieldTextSizes.Add("Codigo_Manual", 10)
            TableFieldTextSizes.Add("IBAN", 50)
            TableFieldTextSizes.Add("SWIFT", 50)
            TableFieldTextSizes.Add("www", 100)
            TableFieldTextSizes.Add("RIsencao", 150)
            TableFieldTextSizes.Add("VEND", 50)
            TableFieldTextSizes.Add("Vd_Duplo_Base", 30)
            TableFieldTextSizes.Add("Caixa_Base", 30)
            TableFieldTextSizes.Add("GPS1", 25)
            TableFieldTextSizes.Add("GPS2", 25)
            TableFieldTextSizes.Add("RIsencaoCode", 4)

            ' Decimal columns are registered with a size literal; Limite_Credito alone uses 19.2
            ' and every other entry uses 18.2.
            TableFieldDecimalSizes.Add("Limite_Credito", 19.2D)
            TableFieldDecimalSizes.Add("Desconto_PP", 18.2D)
            TableFieldDecimalSizes.Add("Desconto_1", 18.2D)
            TableFieldDecimalSizes.Add("Desconto_2", 18.2D)
            TableFieldDecimalSizes.Add("Desconto_3", 18.2D)
            TableFieldDecimalSizes.Add("DescVS", 18.2D)
            TableFieldDecimalSizes.Add("DescVD", 18.2D)
            TableFieldDecimalSizes.Add("DescVT", 18.2D)
            TableFieldDecimalSizes.Add("DescPC", 18.2D)
            TableFieldDecimalSizes.Add("DescVTp", 18.2D)
            TableFieldDecimalSizes.Add("Percent_Retencao", 18.2D)
            TableFieldDecimalSizes.Add("Multiplo_Simples", 18.2D)
            TableFieldDecimalSizes.Add("Multiplo_Duplo", 18.2D)
            TableFieldDecimalSizes.Add("Multiplo_Triplo", 18.2D)
            TableFieldDecimalSizes.Add("Multiplo_Temperado", 18.2D)
            TableFieldDecimalSizes.Add("Multiplo_Impresso", 18.2D)
            TableFieldDecimalSizes.Add("AreaVSmin", 18.2D)
            TableFieldDecimalSizes.Add("AreaVDmin", 18.2D)
            TableFieldDecimalSizes.Add("AreaVTmin", 18.2D)
            TableFieldDecimalSizes.Add("AreaVTempMin", 18.2D)
            TableFieldDecimalSizes.Add("AreaVImin", 18.2D)
            TableFieldDecimalSizes.Add("LimAgrAMVS", 18.2D)
            TableFieldDecimalSizes.Add("LimAgrAMVD", 18.2D)
            TableFieldDecimalSizes.Add("LimAgrAMVT", 18.2D)
            TableFieldDecimalSizes.Add("LimAgrAMVTMP", 18.2D)
            TableFieldDecimalSizes.Add("LimAgrAMVI", 18.2D)
            TableFieldDecimalSizes.Add("AreaVLmin", 18.2D)
            TableFieldDecimalSizes.Add("LimAgrAMVL", 18.2D)
            TableFieldDecimalSizes.Add("Multiplo_Laminado", 18.2D)
            TableFieldDecimalSizes.Add("Vd_Duplo_Preco_Base", 18.2D)
        End Sub

#Region "JOINED ENTITIES"

        ''' <summary>
        ''' Loads the PaisesTable row whose key is the client's Pais value.
        ''' </summary>
        Public Function GetPais() As PaisesTable
            ' Or, not OrElse, evaluates all three tests, which is harmless here because IsNothing
            ' and a Boolean read cannot throw.
            If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            ' A Nothing Pais becomes an empty string so that Trim below cannot fail on Nothing.
            Dim tmp_cod_vendedor As String = If(IsNothing(Pais) = True, "", Pais)
            Dim r_entity As New PaisesTable(Me.ModelContext, tmp_cod_vendedor)
            ' A blank or whitespace code, for example "  ", returns a blank Init'd entity rather
            ' than Nothing, so callers can tell "no country set" apart from "lookup failed".
            If (tmp_cod_vendedor.Trim = "") Then
                r_entity = New PaisesTable(Me.ModelContext)
                r_entity.Init()
                Return r_entity
            End If
            ' Refresh returning False means the row could not be loaded, for example a code with
            ' no matching row, and the caller gets Nothing.
            If (r_entity.Refresh() = False) Then
                Return Nothing
            End If

            Return r_entity
        End Function

        ''' <summary>
        ''' Same lookup pattern as GetPais, keyed by the Pagamento column.
        ''' </summary>
        Public Function GetCondPagamento() As CondPagamentoTable
            If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            Dim tmp_cond_pagamento As String = If(IsNothing(Pagamento) = True, "", Pagamento)
            Dim r_entity As New CondPagamentoTable(Me.ModelContext, tmp_cond_pagamento)
            If (tmp_cond_pagamento.Trim = "") Then
                r_entity = New CondPagamentoTable(Me.ModelContext)
                r_entity.Init()
                Return r_entity
            End If
            If (r_entity.Refresh() = False) Then
                Return Nothing
            End If

            Return r_entity
        End Function

        ''' <summary>
        ''' Same lookup pattern as GetPais, keyed by the Tipo_IVA column.
        ''' </summary>
        Public Function GetTipoIva() As TiposIvaTable
            If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            Dim tmp_tipoIva As String = If(IsNothing(Tipo_IVA) = True, "", Tipo_IVA)
            Dim r_entity As New TiposIvaTable(Me.ModelContext, tmp_tipoIva)
            If (tmp_tipoIva.Trim = "") Then
                r_entity = New TiposIvaTable(Me.ModelContext)
                r_entity.Init()
                Return r_entity
            End If
            If (r_entity.Refresh() = False) Then
                Return Nothing
            End If

            Return r_entity
        End Function

        ''' <summary>
        ''' Returns a blank entity when RIsencao is Nothing or only whitespace. Otherwise it lists
        ''' IsencoesIvaTable rows whose Codigo equals RIsencaoCode. Unlike the other lookups, an
        ''' empty result gives Nothing instead of a blank entity.
        ''' </summary>
        Public Function GetIsencaoIva() As IsencoesIvaTable
            If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            ' Two separate checks are needed because RIsencao.Trim would throw on Nothing, and And
            ' does not short-circuit.
            If IsNothing(RIsencao) = True Then
                Dim result2 As New IsencoesIvaTable(Me.ModelContext)
                result2.Init()
                Return result2
            End If
            If RIsencao.Trim.Length = 0 Then
                Dim result2 As New IsencoesIvaTable(Me.ModelContext)
                result2.Init()
                Return result2
            End If

            '+
            Dim p_Context As New EntityContext(Of IsencoesIvaTable)(Me.ModelContext, New IsencoesIvaTable(Me.ModelContext))
            Dim sParam As New Dictionary(Of String, Object)
            sParam.Add("Codigo", RIsencaoCode)
            ' List returns Nothing on failure, which is passed on as Nothing.
            Dim p_List As Dictionary(Of String, IsencoesIvaTable) = p_Context.List(sParam)
            If IsNothing(p_List) = True Then
                Return Nothing
            End If
            If p_List.Count = 0 Then
                Return Nothing
            End If

            ' When several rows match, the last value in the returned dictionary is used.
            Dim result As IsencoesIvaTable = p_List.Values.Last
            '-|

            Return result
        End Function

        ''' <summary>
        ''' Same lookup pattern as GetPais, keyed by the Tipo_Rappel column.
        ''' </summary>
        Public Function GetRappel() As TipoRappelTable
            If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            Dim tmp_rappel As String = If(IsNothing(Tipo_Rappel) = True, "", Tipo_Rappel)
            Dim r_entity As New TipoRappelTable(Me.ModelContext, tmp_rappel)
            If (tmp_rappel.Trim = "") Then
                r_entity = New TipoRappelTable(Me.ModelContext)
                r_entity.Init()
                Return r_entity
            End If
            If (r_entity.Refresh() = False) Then
                Return Nothing
            End If

            Return r_entity
        End Function

        ''' <summary>
        ''' Same pattern, but the key is the nullable integer Zona_Cliente; a value of Nothing or
        ''' less than or equal to 0 gives a blank entity instead of a query.
        ''' </summary>
        Public Function GetZona() As ZonasTable
            If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            ' A Nothing zone becomes 0 and the number is stored as a string, for example 7 becomes
            ' "7", and used as the ZonasTable key.
            Dim tmp_cod_vendedor As String = If(IsNothing(Zona_Cliente) = True, 0, Zona_Cliente)
            Dim r_entity As New ZonasTable(Me.ModelContext, tmp_cod_vendedor)
            If (IsNothing(Zona_Cliente) = True OrElse Zona_Cliente <= 0) Then
                r_entity = New ZonasTable(Me.ModelContext)
                r_entity.Init()
                Return r_entity '0 ALLOWED FOR ZONA
            End If
            If (r_entity.Refresh() = False) Then
                Return Nothing
            End If

            Return r_entity
        End Function

        ''' <summary>
        ''' Finds a FuncionariosTable through Grupo_Clientes: it reads the first Codigo from
        ''' Funcionarios with the same Grupo_Clientes and loads that employee.
        ''' </summary>
        Public Function GetVendedor() As FuncionariosTable
            If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            Dim result As FuncionariosTable = Nothing
            If IsNothing(Grupo_Clientes) = True Then
                result = New FuncionariosTable(Me.ModelContext)
                result.Init()
                Return result
            End If
            ' Grupo_Clientes is a Byte?, so this test only catches 0; a group of 0 or Nothing
            ' yields a blank entity without querying.
            If (Grupo_Clientes <= 0) Then
                result = New FuncionariosTable(Me.ModelContext)
                result.Init()
                Return result
            End If

            '+
            Dim sqlParameter As New Dictionary(Of SqlClient.SqlParameter, Object)
            ' The Byte value is sent as a SmallInt parameter, which holds every Byte value.
            sqlParameter.Add(New SqlClient.SqlParameter("@Grupo_Clientes", SqlDbType.SmallInt), Grupo_Clientes)
            ' TOP (1) with no ORDER BY means that when several employees share the group, the row
            ' returned is whichever the server picks.
            Dim sSQL As String = "SELECT TOP (1) Codigo FROM Funcionarios WHERE Grupo_Clientes = @Grupo_Clientes"

            Dim Result_ As Boolean
            ' ExecuteScalar reports success through the ByRef Result_ flag; on failure the
            ' context's LastException is logged and Nothing is returned.
            Dim ResultExecute As Object = Me.ModelContext.ExecuteScalar(sSQL, sqlParameter, Result_)
            If Result_ = False Then
                Me.ModelContext.LogException(Me.ModelContext.LastException)
                Return Nothing
            End If

            ' No row or an empty value means no employee for the group, which gives a blank entity
            ' rather than Nothing.
            If IsNothing(ResultExecute) = True Then
                result = New FuncionariosTable(Me.ModelContext)
                result.Init()
                Return result
            End If
            If ResultExecute.ToString().Trim.Length = 0 Then
                result = New FuncionariosTable(Me.ModelContext)
                result.Init()
                Return result
            End If
            ' A non-numeric Codigo cannot be turned into a key, so Nothing is returned instead of
            ' letting CInt throw.
            If IsNumeric(ResultExecute.ToString().Trim()) = False Then
                Return Nothing
            End If

            ' For example " 42 " is trimmed, converted by CInt to 42, then stored as the string
            ' "42" that keys the FuncionariosTable.
            Dim tmp_result As String = CInt(ResultExecute.ToString().Trim())
            result = New FuncionariosTable(Me.ModelContext, tmp_result)
            If result.Refresh() = False Then
                Return Nothing
            End If
            '-|

            Return result
        End Function

        ''' <summary>
        ''' Looks up the ProdutosClientesTable row for this client and the given product, matching
        ''' CodCliente to this entity's EntityId2 and CodProduto to produto.EntityId2. Nothing means
        ''' the query failed; a blank entity with no EntityId means no row exists, and GetPrecoInfo
        ''' relies on that difference.
        ''' </summary>
        Public Function GetAtipica(produto As ProdutosTable) As ProdutosClientesTable
            If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            '+
            Dim p_Context As New EntityContext(Of ProdutosClientesTable)(Me.ModelContext, New ProdutosClientesTable(Me.ModelContext))
            Dim sParam As New Dictionary(Of String, Object)
            sParam.Add("CodCliente", EntityId2)
            ' produto is dereferenced without a check, so a Nothing product throws here.
            sParam.Add("CodProduto", produto.EntityId2)
            Dim p_List As Dictionary(Of String, ProdutosClientesTable) = p_Context.List(sParam)
            If IsNothing(p_List) = True Then
                Return Nothing
            End If
            Dim entity As ProdutosClientesTable
            If p_List.Count = 0 Then
                entity = New ProdutosClientesTable(Me.ModelContext)
                entity.Init()
                ' The GoTo skips the line that reads Values.Last, which would throw on an empty
                ' dictionary.
                GoTo EXIT_LBL
            End If
            entity = p_List.Values.Last
            '-|

EXIT_LBL:
            Return entity
        End Function

        ''' <summary>
        ''' Returns the price table line for produto from the client's Tb_Precos table. When
        ''' GetAtipica finds a client-specific row, its Preco and DESCNT replace the line's Preco
        ''' and DESCONTO. For example, a line priced 10 with a client row priced 8 comes back with
        ''' Preco 8.
        ''' </summary>
        Public Function GetPrecoInfo(produto As ProdutosTable) As TbPrecosLnTable
            ' A client with no Tb_Precos has no price table, so Nothing is returned before any
            ' query.
            If IsNothing(EntityId) = True Or IsNothing(Tb_Precos) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            Dim entityAtipica As ProdutosClientesTable = GetAtipica(produto)
            ' A failed GetAtipica query stops the whole lookup; the empty case, a blank entity,
            ' continues with no override.
            If IsNothing(entityAtipica) = True Then
                Return Nothing
            End If
            ' A blank entity has no EntityId, so it is cleared here and the override below is
            ' skipped.
            If IsNothing(entityAtipica.EntityId) = True Then
                entityAtipica = Nothing
            End If

            Dim tabelaPreco As New TbPrecosCbTable(Me.ModelContext, Tb_Precos)
            If (tabelaPreco.Refresh() = False) Then
                Return Nothing
            End If

            Dim precoProduto As TbPrecosLnTable = tabelaPreco.GetLine(produto)
            If IsNothing(precoProduto) Then
                Return Nothing
            End If
            ' A line without an EntityId means the product is not in this price table, and the
            ' result is Nothing.
            If IsNothing(precoProduto.EntityId) = True Then
                Return Nothing
            End If

            ' The override is only set on the returned object; nothing here saves it back to the
            ' database.
            If IsNothing(entityAtipica) = False Then
                precoProduto.Preco = entityAtipica.Preco
                precoProduto.DESCONTO = entityAtipica.DESCNT
            End If
            Return precoProduto
        End Function

        ''' <summary>
        ''' Finds the NewTransformCbTable row whose Codigo is the work line's Codwork and whose
        ''' ID_TB_Precos is the client's Tb_Precos. It returns a blank entity when none matches and
        ''' Nothing when either value is missing or the query fails.
        ''' </summary>
        Public Function GetNewTransformacaoCbFromDocumentoWorkLn(documentoWorkLn As DocumentoWorkLnTable) As NewTransformCbTable
            ' documentoWorkLn is dereferenced in the guard, so passing Nothing throws rather than
            ' returning Nothing.
            If IsNothing(EntityId) = True Or IsNothing(Tb_Precos) = True Or IsNothing(documentoWorkLn.Codwork) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            '+
            Dim p_Context As New EntityContext(Of NewTransformCbTable)(Me.ModelContext, New NewTransformCbTable(Me.ModelContext))
            Dim sParam As New Dictionary(Of String, Object)
            sParam.Add("Codigo", documentoWorkLn.Codwork)
            sParam.Add("ID_TB_Precos", Tb_Precos)
            Dim p_List As Dictionary(Of String, NewTransformCbTable) = p_Context.List(sParam)
            If IsNothing(p_List) = True Then
                Return Nothing
            End If
            Dim entity As NewTransformCbTable
            If p_List.Count = 0 Then
                entity = New NewTransformCbTable(Me.ModelContext)
                entity.Init()
                GoTo EXIT_LBL
            End If
            ' With several matches, the last value in the dictionary is returned.
            entity = p_List.Values.Last
            '-|
EXIT_LBL:
            Return entity
        End Function

        ''' <summary>
        ''' Same query and outcomes as GetNewTransformacaoCbFromDocumentoWorkLn, taking a
        ''' DocumentoWorkLn2Table; only Codwork is read from it.
        ''' </summary>
        Public Function GetNewTransformacaoCbFromDocumentoWorkLn2(documentoWorkLn As DocumentoWorkLn2Table) As NewTransformCbTable
            If IsNothing(EntityId) = True Or IsNothing(Tb_Precos) = True Or IsNothing(documentoWorkLn.Codwork) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            '+
            Dim p_Context As New EntityContext(Of NewTransformCbTable)(Me.ModelContext, New NewTransformCbTable(Me.ModelContext))
            Dim sParam As New Dictionary(Of String, Object)
            sParam.Add("Codigo", documentoWorkLn.Codwork)
            sParam.Add("ID_TB_Precos", Tb_Precos)
            Dim p_List As Dictionary(Of String, NewTransformCbTable) = p_Context.List(sParam)
            If IsNothing(p_List) = True Then
                Return Nothing
            End If
            Dim entity As NewTransformCbTable
            If p_List.Count = 0 Then
                entity = New NewTransformCbTable(Me.ModelContext)
                entity.Init()
                GoTo EXIT_LBL
            End If
            entity = p_List.Values.Last
            '-|
EXIT_LBL:
            Return entity
        End Function

        ''' <summary>
        ''' Same query and outcomes again for a DocumentoWorkLn3Table; a change to the filter has to
        ''' be repeated in all three methods.
        ''' </summary>
        Public Function GetNewTransformacaoCbFromDocumentoWorkLn3(documentoWorkLn As DocumentoWorkLn3Table) As NewTransformCbTable
            If IsNothing(EntityId) = True Or IsNothing(Tb_Precos) = True Or IsNothing(documentoWorkLn.Codwork) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            '+
            Dim p_Context As New EntityContext(Of NewTransformCbTable)(Me.ModelContext, New NewTransformCbTable(Me.ModelContext))
            Dim sParam As New Dictionary(Of String, Object)
            sParam.Add("Codigo", documentoWorkLn.Codwork)
            sParam.Add("ID_TB_Precos", Tb_Precos)
            Dim p_List As Dictionary(Of String, NewTransformCbTable) = p_Context.List(sParam)
            If IsNothing(p_List) = True Then
                Return Nothing
            End If
            Dim entity As NewTransformCbTable
            If p_List.Count = 0 Then
                entity = New NewTransformCbTable(Me.ModelContext)
                entity.Init()
                GoTo EXIT_LBL
            End If
            entity = p_List.Values.Last
            '-|
EXIT_LBL:
            Return entity
        End Function

        ''' <summary>
        ''' Collects this client's DocumentoCbTable rows with Emitir True, InvoiceStatus "N" and
        ''' Liquidado False, for Tipo_Doc 1, 10 and 11, by running three List queries and merging
        ''' them. If any of the three queries fails, the whole call returns Nothing rather than a
        ''' partial result.
        ''' </summary>
        Public Function GetDocumentoCbPorLiquidarList() As Dictionary(Of String, DocumentoCbTable)
            If IsNothing(EntityId) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return Nothing
            End If

            '+
            Dim p_Context As New EntityContext(Of DocumentoCbTable)(Me.ModelContext, New DocumentoCbTable(Me.ModelContext))
            ' Each list is ordered by DataEmissao and then Codigo, both ascending.
            Dim sOrder As New Dictionary(Of String, String)
            sOrder.Add("DataEmissao", "ASC")
            sOrder.Add("Codigo", "ASC")

            Dim sParam As New Dictionary(Of String, Object)
            ' Documents are matched on EntityId2, the same client value that GetAtipica uses for
            ' CodCliente.
            sParam.Add("Cod_Cliente", EntityId2)
            sParam.Add("Emitir", True)
            sParam.Add("InvoiceStatus", "N")
            sParam.Add("Liquidado", False)

            sParam.Add("Tipo_Doc", 1)
            Dim p_ListFA As Dictionary(Of String, DocumentoCbTable) = p_Context.List(sParam, sOrder)
            If IsNothing(p_ListFA) = True Then
                Return Nothing
            End If

            ' The same parameter dictionary is reused with only Tipo_Doc replaced, so the other
            ' filters stay the same for all three queries.
            sParam("Tipo_Doc") = 10
            Dim p_ListND As Dictionary(Of String, DocumentoCbTable) = p_Context.List(sParam, sOrder)
            If IsNothing(p_ListND) = True Then
                Return Nothing
            End If

            sParam("Tipo_Doc") = 11
            Dim p_ListFR As Dictionary(Of String, DocumentoCbTable) = p_Context.List(sParam, sOrder)
            If IsNothing(p_ListFR) = True Then
                Return Nothing
            End If

            ' The merge adds Tipo_Doc 10 first, then 11, then 1; Dictionary.Add throws
            ' ArgumentException if one key appears in more than one list.
            Dim result As New Dictionary(Of String, DocumentoCbTable)
            For Each kvp As KeyValuePair(Of String, DocumentoCbTable) In p_ListND
                result.Add(kvp.Key, kvp.Value)
            Next
            For Each kvp As KeyValuePair(Of String, DocumentoCbTable) In p_ListFR
                result.Add(kvp.Key, kvp.Value)
            Next
            For Each kvp As KeyValuePair(Of String, DocumentoCbTable) In p_ListFA
                result.Add(kvp.Key, kvp.Value)
            Next
            '-|

            Return result
        End Function

        ''' <summary>
        ''' Reads NaoReconciliado, with NULL turned into 0, from the newest PagamentoAutoCliCbTable
        ''' row for this client's Codigo_Manual, newest meaning the highest Codigo_Auto, skipping
        ''' rows with PaymentStatus 'A'. It returns 0 when the entity or Codigo_Manual is missing
        ''' and -1 when the query fails.
        ''' </summary>
        Public Function GetCredito() As Double
            If IsNothing(EntityId) = True Or IsNothing(EntityId2) = True Or IsNothing(Codigo_Manual) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then
                Return 0
            End If

            '+
            Dim dbType As SqlDbType = MyBase.GetDBType(MyBase.GetPropertyType("Codigo_Manual"))
            Dim sqlParameter As New Dictionary(Of SqlClient.SqlParameter, Object)

            ' The table name in the SQL is read from a PagamentoAutoCliCbTable instance, so the
            ' statement follows whatever TableName that class sets.
            Dim coleccao As New PagamentoAutoCliCbTable(Me.ModelContext)
            coleccao.Init()
            Dim sqlSTMT0 As String = "SELECT TOP(1) ISNULL(NaoReconciliado, 0) FROM " & coleccao.TableName & " WHERE PaymentStatus <> 'A' AND Cod_Cliente = @Codigo_Manual ORDER BY Codigo_Auto DESC"

            If (Me.TableFieldTextSizes.ContainsKey("Codigo_Manual")) Then
                ' Codigo_Manual is registered with length 10 in TableMetaSetup, so this branch
                ' runs and the parameter is sized to 10.
                sqlParameter.Add(New SqlClient.SqlParameter("@Codigo_Manual", dbType, Me.TableFieldTextSizes("Codigo_Manual")), Codigo_Manual)
            Else
                sqlParameter.Add(New SqlClient.SqlParameter("@Codigo_Manual", dbType), Codigo_Manual)
                If (Me.TableFieldTextSizes.ContainsKey("Codigo_Manual")) Then
                    sqlParameter.First.Key.Precision = Math.Truncate(Me.TableFieldDecimalSizes("Codigo_Manual"))
                    sqlParameter.First.Key.Scale = Me.TableFieldDecimalSizes("Codigo_Manual") - Math.Truncate(Me.TableFieldDecimalSizes("Codigo_Manual"))
                End If
            End If

            Dim Result_ As Boolean
            Dim Result_execute As Object = ModelContext.ExecuteScalar(sqlSTMT0, sqlParameter, Result_)
            If Result_ = True Then
                ' The Object result is converted to Double on return; if the scalar comes back as
                ' Nothing, for example when no row matches, VB's conversion gives 0.
                Return Result_execute
            Else
                ModelContext.LogException(ModelContext.LastException)
                ' -1 on failure keeps a query error apart from a real credit value of 0.
                Return -1
            End If
            '-|
        End Function

#End Region

#Region "ABSTRACT METHODS"

        ''' <summary>
        ''' MemberwiseClone makes a shallow copy: value fields are duplicated, but any reference
        ''' held in a field, such as the ModelContext, is shared with the original.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Return Me.MemberwiseClone()
        End Function

#End Region

    End Class

End Namespace
