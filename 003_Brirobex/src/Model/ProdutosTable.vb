' Maps one row of the produtos table to typed properties and adds product-level database
' operations on top of the AbstractEntity base. The constructor passes the model context and up to
' two key values to the base. TableMetaSetup supplies the base with the table name, the
' auto-numbered Cod_Auto key, the Codigo secondary key, and the text and decimal limits. Instance
' methods use the shared ModelContext to read data tied to a loaded product: its supplier rows and
' its StockZero entry. Shared methods work across the table by product code, reading and writing
' Lixo, and merging duplicate products inside one transaction. Clone copies a product field by
' field, and CloneAsNew builds on it to strip identity, barcode and stock counts.
Option Explicit On

Namespace Model


''' <summary>
''' Custom class for table produtos
''' </summary>
Public Class ProdutosTable
    Inherits AbstractEntity

    '' Variables generated from table produtos
    Public Property Cod_Auto As Long
    ''' <summary>
    ''' Codigo is the secondary key (TableKey2) and is limited to 30 characters in TableMetaSetup.
    ''' The shared Lixo methods match rows by it, and GroupAllProductsFix uses it together with
    ''' Med_X and Med_Y to find duplicates.
    ''' </summary>
    Public Property Codigo As String
    Public Property Descricao As String
    Public Property Categoria As String
    ''' <summary>
    ''' These nullable flags start as False rather than Nothing, so a new object that never loads a
    ''' row already carries explicit False values.
    ''' </summary>
    Public Property Tipo_Prod_1 As Boolean? = False
    Public Property Tipo_Prod_2 As Boolean? = False
    Public Property Tipo_Prod_3 As Boolean? = False
    Public Property Tipo_Prod_4 As Boolean? = False
    Public Property Tipo_Prod_5 As Boolean? = False
    Public Property Tipo_Prod_6 As Boolean? = False
    ''' <summary>
    ''' Peso starts at 2.5 on every new object. Clone copies whatever value the source holds, and
    ''' CloneAsNew keeps that copied value.
    ''' </summary>
    Public Property Peso As Double? = 2.5
    Public Property Cor As String
    Public Property Espessura As Double?
    Public Property Recorte_X1 As Double?
    Public Property Recorte_Y1 As Double?
    Public Property Recorte_X2 As Double?
    Public Property Recorte_Y2 As Double?
    Public Property Distancia_Min As Double?
    Public Property Molatura As Double?
    Public Property Transv_X As Double?
    Public Property Transv_Y As Double?
    Public Property Desperdicio_X As Double?
    Public Property Desperdicio_Y As Double?
    Public Property Rec_Aut_Form As Double?
    Public Property Ang_Rec_Aut As Integer? = 0
    Public Property Armazem As String
    Public Property Cavalete As String
    Public Property Med_X As Double?
    Public Property Med_Y As Double?
    Public Property Transv_XY As String
    Public Property Desperdicio As Boolean? = False
    Public Property Notas As String
    Public Property UM_Compra As Integer?
    Public Property UM_Venda As Integer?
    Public Property ModoCalculo As Integer?
    Public Property IVA As String
    Public Property Fornecedor As Integer?
    Public Property Ref_Forn As String
    Public Property Pelicula As Double? = 0
    Public Property Espessura2 As Double? = 0
    Public Property Camara As Double? = 0
    Public Property Pelicula2 As Double? = 0
    Public Property Espessura3 As Double? = 0
    ''' <summary>
    ''' The four stock counters start at 0. CloneAsNew resets Existencias, Existen_Dispon and
    ''' Existen_Encom to 0 but keeps Existen_Min. GroupAllProductsFix overwrites Existencias in the
    ''' database with a group sum.
    ''' </summary>
    Public Property Existencias As Decimal? = 0
    Public Property Existen_Dispon As Decimal? = 0
    Public Property Existen_Encom As Decimal? = 0
    Public Property Existen_Min As Decimal? = 0
    Public Property CBarras As String
    Public Property Modificado As String
    Public Property TpPeca As Boolean? = False
    Public Property GrupoContab As Decimal?
    Public Property Move_Stock As Boolean? = False
    Public Property Prioritario As Integer? = 1
    ''' <summary>
    ''' Tipo defaults to "P" and is limited to one character in TableMetaSetup, so it holds a
    ''' single-letter code.
    ''' </summary>
    Public Property Tipo As String = "P"
    Public Property Quant_Etiq_Print As Integer? = 0
    Public Property TpTemperado As Boolean?
    Public Property TipoProd As String = "Produto"
    Public Property Cons_Silica As Decimal? = 0.0D
    Public Property Activo As Boolean?
    ''' <summary>
    ''' The shared CountProductGarbage and UpdateProductGarbageCount methods read and write the Lixo
    ''' column directly in the database by product code, without going through this property.
    ''' </summary>
    Public Property Lixo As Decimal? = 0.0D
    Public Property CxButylKgM As Decimal?
    Public Property CxMontagemKgM As Decimal?
    Public Property CxSilicaKgM As Decimal?
    Public Property DesperdicioRetCh_X As Decimal?
    Public Property DesperdicioRetCh_Y As Decimal?

    '' Constructor sets table, key and key2
    Public Sub New(ByVal modelContext As ModelContext, Optional ByVal id As Object = Nothing, Optional ByVal id2 As Object = Nothing)
        ' id and id2 go to the base unchanged. Clone passes neither and sets EntityId afterwards,
        ' and GetProdutosFornecedores builds its template object with both as Nothing.
        MyBase.New(modelContext, id, id2)
    End Sub

    '' Table Setup
    Protected Overrides Sub TableMetaSetup()

        '' Table
        TableName = "produtos"

        '' Primary Key (Auto)
        TableKey = "Cod_Auto"

        '' Secondary Key (Not Auto)
        TableKey2 = "Codigo"
        ' Cod_Auto is flagged as auto-numbered, while Codigo as the second key carries no such
        ' flag.
        TableIsKeyAuto = True

        '' Text Field Sizes
        TableFieldTextSizes.Add("Codigo", 30)
        ' Each limit is keyed by the property name it applies to. Transv_XY at 2 and Tipo at 1 are
        ' the tightest, and Notas at 250 is the widest.
        TableFieldTextSizes.Add("Descricao", 100)
        TableFieldTextSizes.Add("Categoria", 50)
        TableFieldTextSizes.Add("Cor", 20)
        TableFieldTextSizes.Add("Armazem", 50)
        TableFieldTextSizes.Add("Cavalete", 50)
        TableFieldTextSizes.Add("Transv_XY", 2)
        TableFieldTextSizes.Add("Notas", 250)
        TableFieldTextSizes.Add("IVA", 3)
        TableFieldTextSizes.Add("Ref_Forn", 50)
        TableFieldTextSizes.Add("CBarras", 50)
        TableFieldTextSizes.Add("Modificado", 50)
        TableFieldTextSizes.Add("Tipo", 1)
        TableFieldTextSizes.Add("TipoProd", 20)

        '' Decimal Field Sizes
        TableFieldDecimalSizes.Add("Existencias", New Decimal(183, 0, 0, False, 1))
        ' Each New Decimal(183, 0, 0, False, 1) builds the value 18.3 from a low word of 183 and a
        ' scale of one. GrupoContab alone is registered with the plain value 14.
        TableFieldDecimalSizes.Add("Existen_Dispon", New Decimal(183, 0, 0, False, 1))
        TableFieldDecimalSizes.Add("Existen_Encom", New Decimal(183, 0, 0, False, 1))
        TableFieldDecimalSizes.Add("Existen_Min", New Decimal(183, 0, 0, False, 1))
        TableFieldDecimalSizes.Add("GrupoContab", 14)
        TableFieldDecimalSizes.Add("Cons_Silica", New Decimal(183, 0, 0, False, 1))
        TableFieldDecimalSizes.Add("Lixo", New Decimal(183, 0, 0, False, 1))
        TableFieldDecimalSizes.Add("CxButylKgM", New Decimal(183, 0, 0, False, 1))
        TableFieldDecimalSizes.Add("CxMontagemKgM", New Decimal(183, 0, 0, False, 1))
        TableFieldDecimalSizes.Add("CxSilicaKgM", New Decimal(183, 0, 0, False, 1))
        TableFieldDecimalSizes.Add("DesperdicioRetCh_X", New Decimal(183, 0, 0, False, 1))
        TableFieldDecimalSizes.Add("DesperdicioRetCh_Y", New Decimal(183, 0, 0, False, 1))
    End Sub

    ''' <summary>
    ''' Retorna uma lista dos fornecedores associados a este produto
    ''' </summary>
    Public Function GetProdutosFornecedores() As Dictionary(Of String, ProdutosFornecedoresTable)

        '' Check if the table is loaded with data
        If IsNothing(EntityId) = True Or IsNothing(EntityId2) = True Or IsNothing(EntityLastDatabaseLoad) = True Or EntityIsDeleted = True Then Return Nothing

        '' List the associated entries
        Dim produtosFornecedoresTableContext As New EntityContext(Of ProdutosFornecedoresTable)(ModelContext, New ProdutosFornecedoresTable(ModelContext, Nothing, Nothing))
        ' The guard above returns Nothing before any query when either key is missing, when the
        ' entity was never loaded from the database, or when it is marked deleted. Only the first
        ' key filters the list: every Produtos_Fornecedores row whose CodPrdAuto equals EntityId,
        ' ordered by Preco from lowest to highest.
        Dim filters As New Dictionary(Of String, Object)
        filters.Add("CodPrdAuto", EntityId)
        Dim sorts As New Dictionary(Of String, String)
        sorts.Add("Preco", "ASC")
        Dim produtosFornecedores As Dictionary(Of String, ProdutosFornecedoresTable) = produtosFornecedoresTableContext.List(filters, sorts, Nothing)

        '' Return the associated entries
        Return produtosFornecedores
    End Function

    ''' <summary>
    ''' Retorna se o produto tem o stock a zero
    ''' </summary>
    Public Function HasStockZero() As Boolean?

        '' Get the value
        Dim success As Boolean
        Dim stockZeroCount As Integer
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        ' COUNT(*) always yields one row, so the result is numeric even when the product has no
        ' StockZero entry. True is returned only for a count of exactly 1, so 0 or a duplicate
        ' count such as 2 both give False.
        Dim sql As String = "SELECT COUNT(*) FROM StockZero WHERE ID = @ID"
        ' EntityId is bound as BigInt, the SQL counterpart of the Long Cod_Auto key.
        parameters.Add(New SqlClient.SqlParameter("@ID", SqlDbType.BigInt), EntityId)
        stockZeroCount = CType(ModelContext.ExecuteScalar(sql, parameters, success), Integer)

        '' Check for error
        If success = False Then
            ModelContext.LogException(ModelContext.LastException)
            Return Nothing
        End If

        '' Check value
        If stockZeroCount = 1 Then Return True Else Return False
    End Function

    ''' <summary>
    ''' Retorna a quantidade que o produto tem de stock em 0 (-1 se não for definido)
    ''' </summary>
    Public Function GetStockZero() As Decimal

        '' Get the value
        Dim success As Boolean
        Dim stockZero As Object
        Dim stockZeroResult As Decimal = -1
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        ' Rows with a null Stock are excluded in SQL, so a product listed in StockZero without a
        ' quantity gives no usable value and ends as -1.
        Dim sql As String = "SELECT Stock FROM StockZero WHERE Stock IS NOT NULL AND ID = @ID"
        parameters.Add(New SqlClient.SqlParameter("@ID", SqlDbType.BigInt), EntityId)
        stockZero = CType(ModelContext.ExecuteScalar(sql, parameters, success), Object)

        '' Check for error
        If success = False Then
            ModelContext.LogException(ModelContext.LastException)
            Return -1
        End If

        '' Check value
        If IsNumeric(stockZero) = False Then Return -1
        ' Reached only for a numeric result, since IsNumeric rejects Nothing and DBNull and those
        ' return -1 above. A stored Stock of 12.5, for example, is converted and returned as 12.5.
        stockZeroResult = CType(stockZero, Decimal)
        Return stockZeroResult
    End Function

    ''' <summary>
    ''' Agrupa todos os artigos iguais
    ''' </summary>
    Public Shared Function GroupAllProductsFix(ByVal modelContext As ModelContext) As Boolean

        '' Update Produtos_Fornecedores (change ID)
        Dim success As Boolean
        ' The three statements run in one transaction, so a failed delete also undoes the sum and
        ' a later run does not add the stock twice.
        If modelContext.BeginTransaction() = False Then
            ' If the transaction cannot be started, the method stops before any statement has
            ' changed data.
            modelContext.LogException(modelContext.LastException)
            Return False
        End If
        ' A duplicate group is every Produtos row sharing Codigo, Med_X and Med_Y where both
        ' measures are above zero (null counting as zero) and the group has more than one row. Its
        ' survivor is the row with the smallest Cod_Auto. The order matters: supplier links move
        ' to the survivor first, then the survivor takes the summed stock, and only then are the
        ' other rows deleted, because both earlier steps read rows the delete removes.
        Dim sql As String = String.Empty
        sql &= "UPDATE" & vbCrLf
        sql &= "    Produtos_Fornecedores" & vbCrLf
        sql &= "SET" & vbCrLf
        sql &= "    CodPrdAuto = p3.ID_Min" & vbCrLf
        sql &= "FROM Produtos_Fornecedores pf" & vbCrLf
        sql &= "LEFT OUTER JOIN" & vbCrLf
        sql &= "(" & vbCrLf
        sql &= "    SELECT" & vbCrLf
        sql &= "        p.Cod_Auto" & vbCrLf
        sql &= "        , p.Codigo" & vbCrLf
        sql &= "        , p.Med_X" & vbCrLf
        sql &= "        , p.Med_Y" & vbCrLf
        sql &= "        , p2.ID_Min" & vbCrLf
        sql &= "    FROM Produtos p" & vbCrLf
        sql &= "    LEFT OUTER JOIN" & vbCrLf
        sql &= "    (" & vbCrLf
        sql &= "        SELECT" & vbCrLf
        sql &= "            Codigo" & vbCrLf
        sql &= "            , Med_X" & vbCrLf
        sql &= "            , Med_Y" & vbCrLf
        sql &= "            , MIN(Cod_Auto) AS ID_Min" & vbCrLf
        sql &= "        FROM Produtos" & vbCrLf
        sql &= "        GROUP BY" & vbCrLf
        sql &= "            Codigo" & vbCrLf
        sql &= "            , Med_X" & vbCrLf
        sql &= "            , Med_Y" & vbCrLf
        sql &= "        HAVING" & vbCrLf
        sql &= "            ISNULL(Med_X, 0) > 0" & vbCrLf
        sql &= "            AND ISNULL(Med_Y, 0) > 0" & vbCrLf
        sql &= "            AND COUNT(*) > 1" & vbCrLf
        sql &= "    ) p2 ON" & vbCrLf
        sql &= "        p.Codigo = p2.Codigo" & vbCrLf
        sql &= "        AND p.Med_X = p2.Med_X" & vbCrLf
        sql &= "        AND p.Med_Y = p2.Med_Y" & vbCrLf
        ' Products outside any duplicate group get a null p2.Codigo from the outer join and are
        ' dropped here, so p3 lists only rows in a group together with their survivor ID.
        sql &= "    WHERE p2.Codigo IS NOT NULL" & vbCrLf
        sql &= ") p3 ON pf.CodPrdAuto = p3.Cod_Auto" & vbCrLf
        sql &= "WHERE" & vbCrLf
        sql &= "    p3.Cod_Auto IS NOT NULL" & vbCrLf
        ' Example: rows 5, 9 and 12 share one Codigo and the measures 100 by 200. Supplier rows
        ' pointing at 9 or 12 are moved to 5, while links already on 5 are skipped by this
        ' inequality. Supplier rows of non-duplicated products fail the IS NOT NULL test.
        sql &= "    AND pf.CodPrdAuto <> p3.ID_Min"
        modelContext.ExecuteNonQuery(sql, Nothing, success)
        ' Each statement is sent by its own call. On a failure the exception is logged, the
        ' transaction is rolled back, False is returned and the later steps do not run.
        If success = False Then
            modelContext.LogException(modelContext.LastException)
            modelContext.RollbackTransaction()
            Return False
        End If

        '' Update Produtos (set quantity)
        sql = String.Empty
        sql &= "UPDATE" & vbCrLf
        sql &= "    Produtos" & vbCrLf
        sql &= "SET" & vbCrLf
        ' Continuing the example, if rows 5, 9 and 12 hold 2, 3 and 4 in Existencias, row 5 is set
        ' to 9. SUM skips null counts, so a group whose counts are all null sets the survivor to
        ' null.
        sql &= "    Produtos.Existencias = Produtos2.QuantitySum" & vbCrLf
        sql &= "FROM" & vbCrLf
        sql &= "Produtos LEFT OUTER JOIN" & vbCrLf
        sql &= "( " & vbCrLf
        sql &= "    SELECT" & vbCrLf
        sql &= "        Codigo" & vbCrLf
        sql &= "        , Med_X" & vbCrLf
        sql &= "        , Med_Y" & vbCrLf
        sql &= "        , MIN(Cod_Auto) AS FirstID" & vbCrLf
        sql &= "        , COUNT(Cod_Auto) AS QuantityCount" & vbCrLf
        sql &= "        , SUM(Existencias) AS QuantitySum" & vbCrLf
        sql &= "    FROM Produtos" & vbCrLf
        sql &= "    GROUP BY" & vbCrLf
        sql &= "        Codigo" & vbCrLf
        sql &= "        , Med_X" & vbCrLf
        sql &= "        , Med_Y" & vbCrLf
        sql &= "    HAVING " & vbCrLf
        sql &= "        ISNULL(Med_X, 0) > 0" & vbCrLf
        sql &= "        AND ISNULL(Med_Y, 0) > 0" & vbCrLf
        sql &= "        AND COUNT(*) > 1" & vbCrLf
        sql &= ") Produtos2 ON" & vbCrLf
        ' The join compares one text key built from both measures and the code, rather than three
        ' separate column equalities as the other two statements do.
        sql &= "    (CAST(Produtos.Med_X AS VARCHAR) + 'x' + CAST(Produtos.Med_Y AS VARCHAR) + '@' + Produtos.Codigo) =" & vbCrLf
        sql &= "    (CAST(Produtos2.Med_X AS VARCHAR) + 'x' + CAST(Produtos2.Med_Y AS VARCHAR) + '@' + Produtos2.Codigo)" & vbCrLf
        sql &= "WHERE" & vbCrLf
        ' Only survivors, the smallest Cod_Auto of each qualifying group, are updated here. The
        ' other rows keep their own counts until the delete removes them.
        sql &= "    Produtos.Cod_Auto IN" & vbCrLf
        sql &= "(" & vbCrLf
        sql &= "    SELECT" & vbCrLf
        sql &= "        MIN(Cod_Auto)" & vbCrLf
        sql &= "    FROM Produtos" & vbCrLf
        sql &= "    GROUP BY Codigo, Med_X, Med_Y" & vbCrLf
        sql &= "    HAVING ISNULL(Med_X, 0) > 0 AND ISNULL(Med_Y, 0) > 0 AND COUNT(*) > 1" & vbCrLf
        sql &= ")"
        modelContext.ExecuteNonQuery(sql, Nothing, success)
        If success = False Then
            modelContext.LogException(modelContext.LastException)
            modelContext.RollbackTransaction()
            Return False
        End If

        '' Delete duplicated
        sql = String.Empty
        ' The delete removes every row of a qualifying group except its smallest Cod_Auto, leaving
        ' one product per Codigo and measures. When nothing is duplicated, all three statements
        ' change nothing, and the method still commits and returns True.
        sql &= "DELETE" & vbCrLf
        sql &= "    Produtos" & vbCrLf
        sql &= "WHERE" & vbCrLf
        sql &= "    Cod_Auto IN" & vbCrLf
        sql &= "(" & vbCrLf
        sql &= "    SELECT" & vbCrLf
        sql &= "        Cod_Auto" & vbCrLf
        sql &= "    FROM Produtos" & vbCrLf
        sql &= "    LEFT OUTER JOIN" & vbCrLf
        sql &= "    (" & vbCrLf
        sql &= "        SELECT" & vbCrLf
        sql &= "            Codigo" & vbCrLf
        sql &= "            , Med_X" & vbCrLf
        sql &= "            , Med_Y" & vbCrLf
        sql &= "            , COUNT(*) AS Cod_Auto_Count" & vbCrLf
        sql &= "            , MIN(Cod_Auto) AS Cod_Auto_Min" & vbCrLf
        sql &= "        FROM Produtos" & vbCrLf
        sql &= "        GROUP BY" & vbCrLf
        sql &= "            Codigo" & vbCrLf
        sql &= "            , Med_X" & vbCrLf
        sql &= "            , Med_Y" & vbCrLf
        sql &= "        HAVING" & vbCrLf
        sql &= "            ISNULL(Med_X, 0) > 0" & vbCrLf
        sql &= "            AND ISNULL(Med_Y, 0) > 0" & vbCrLf
        sql &= "            AND COUNT(*) > 1" & vbCrLf
        sql &= "    ) Produtos2 ON Produtos.Codigo = Produtos2.Codigo AND Produtos.Med_X = Produtos2.Med_X AND Produtos.Med_Y = Produtos2.Med_Y" & vbCrLf
        sql &= "    WHERE" & vbCrLf
        sql &= "        Produtos2.Cod_Auto_Min IS NOT NULL" & vbCrLf
        sql &= "        AND Produtos.Cod_Auto <> Produtos2.Cod_Auto_Min" & vbCrLf
        sql &= ")"
        modelContext.ExecuteNonQuery(sql, Nothing, success)
        If success = False Then
            modelContext.LogException(modelContext.LastException)
            modelContext.RollbackTransaction()
            Return False
        End If

        ' The merged state is kept only after a successful commit. A failed commit is logged and
        ' reported as False, with no rollback call in this method.
        If modelContext.CommitTransaction() = False Then
            modelContext.LogException(modelContext.LastException)
            Return False
        End If

        '' Function successful
        Return True
    End Function

    ''' <summary>
    ''' Retorna o número de lixo definido para o produto (-1 se não for definido)
    ''' </summary>
    Public Shared Function CountProductGarbage(ByVal modelContext As ModelContext, ByVal productCode As String) As Decimal
        ' Every guard and every failure below returns -1, the same value that stands for a product
        ' with no usable garbage figure. A caller therefore cannot tell a closed connection or a
        ' blank code from a missing product.
        If IsNothing(modelContext) = True Then Return -1
        If modelContext.ConnectionState = ModelContext.EnumModelContextState.Closed Then Return -1
        If IsNothing(productCode) = True Then Return -1
        If productCode.Trim.Length = 0 Then Return -1

        '' Get the garbage value from the Produtos table
        Dim success As Boolean = False
        ' When several rows share the code, the largest Lixo wins, with null treated as 0, rounded
        ' to three decimals. For example, values 0.12345 and 0.2 give 0.200, and a lone 1.23456
        ' gives 1.235. If no row matches, MAX yields null, which fails the numeric check.
        Dim updateGarbageSql As String = "SELECT CAST(ROUND(MAX(ISNULL(Lixo, 0)), 3) AS DECIMAL(18,3)) FROM Produtos WHERE Codigo = @Codigo"
        Dim countGarbage As Object = Nothing
        Dim updateGarbageParameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        updateGarbageParameters.Add(New SqlClient.SqlParameter("@Codigo", SqlDbType.VarChar, 50), productCode)
        countGarbage = modelContext.ExecuteScalar(updateGarbageSql, updateGarbageParameters, success)

        '' Check success
        If success = False Then
            modelContext.LogException(modelContext.LastException)
            Return -1
        End If

        '' Check value
        If IsNumeric(countGarbage) = False Then Return -1
        ' A negative maximum is reported as -1, just like the failures above.
        If countGarbage < 0 Then Return -1

        '' Return garbage count
        Return CType(countGarbage, Decimal)
    End Function

    ''' <summary>
    ''' Atualiza o número de lixo definido para o produto
    ''' </summary>
    Public Shared Function UpdateProductGarbageCount(ByVal modelContext As ModelContext, ByVal productCode As String, ByVal garbageCount As Decimal) As Boolean
        ' These guards mirror CountProductGarbage but return False, and they also reject a
        ' negative count, so this method never writes a Lixo below zero.
        If IsNothing(modelContext) = True Then Return False
        If modelContext.ConnectionState = ModelContext.EnumModelContextState.Closed Then Return False
        If IsNothing(productCode) = True Then Return False
        If productCode.Trim.Length = 0 Then Return False
        If garbageCount < 0 Then Return False

        '' Update the garbage value in the Produtos table
        Dim success As Boolean = False
        ' The update changes every row with that Codigo, so products that differ only in measures
        ' all receive the same Lixo. A code matching no row still returns True, because the
        ' affected row count is not checked.
        Dim updateGarbageSql As String = "UPDATE Produtos SET Lixo = @garbageCount WHERE Codigo = @Codigo"
        Dim updateGarbageParameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        updateGarbageParameters.Add(New SqlClient.SqlParameter("@garbageCount", SqlDbType.Decimal), garbageCount)
        ' Precision 18 and scale 3 match the DECIMAL(18,3) that CountProductGarbage casts to when
        ' it reads the value back.
        updateGarbageParameters.Last.Key.Precision = 18
        updateGarbageParameters.Last.Key.Scale = 3
        updateGarbageParameters.Add(New SqlClient.SqlParameter("@Codigo", SqlDbType.VarChar, 50), productCode)
        modelContext.ExecuteNonQuery(updateGarbageSql, updateGarbageParameters, success)

        '' Check success
        If success = False Then
            modelContext.LogException(modelContext.LastException)
            Return False
        End If

        '' Function successful
        Return True
    End Function

    '' Clone object
    Public Overrides Function Clone() As Object
        ' The copy starts as a new object bound to the same ModelContext and passes through Init
        ' before any field is copied. Of the key state, only EntityId is carried over; every
        ' property declared above is then copied by assignment, in declaration order.
        Dim c As New ProdutosTable(ModelContext)
        c.Init()
        c.EntityId = EntityId
        c.Cod_Auto = Cod_Auto
        c.Codigo = Codigo
        c.Descricao = Descricao
        c.Categoria = Categoria
        c.Tipo_Prod_1 = Tipo_Prod_1
        c.Tipo_Prod_2 = Tipo_Prod_2
        c.Tipo_Prod_3 = Tipo_Prod_3
        c.Tipo_Prod_4 = Tipo_Prod_4
        c.Tipo_Prod_5 = Tipo_Prod_5
        c.Tipo_Prod_6 = Tipo_Prod_6
        c.Peso = Peso
        c.Cor = Cor
        c.Espessura = Espessura
        c.Recorte_X1 = Recorte_X1
        c.Recorte_Y1 = Recorte_Y1
        c.Recorte_X2 = Recorte_X2
        c.Recorte_Y2 = Recorte_Y2
        c.Distancia_Min = Distancia_Min
        c.Molatura = Molatura
        c.Transv_X = Transv_X
        c.Transv_Y = Transv_Y
        c.Desperdicio_X = Desperdicio_X
        c.Desperdicio_Y = Desperdicio_Y
        c.Rec_Aut_Form = Rec_Aut_Form
        c.Ang_Rec_Aut = Ang_Rec_Aut
        c.Armazem = Armazem
        c.Cavalete = Cavalete
        c.Med_X = Med_X
        c.Med_Y = Med_Y
        c.Transv_XY = Transv_XY
        c.Desperdicio = Desperdicio
        c.Notas = Notas
        c.UM_Compra = UM_Compra
        c.UM_Venda = UM_Venda
        c.ModoCalculo = ModoCalculo
        c.IVA = IVA
        c.Fornecedor = Fornecedor
        c.Ref_Forn = Ref_Forn
        c.Pelicula = Pelicula
        c.Espessura2 = Espessura2
        c.Camara = Camara
        c.Pelicula2 = Pelicula2
        c.Espessura3 = Espessura3
        c.Existencias = Existencias
        c.Existen_Dispon = Existen_Dispon
        c.Existen_Encom = Existen_Encom
        c.Existen_Min = Existen_Min
        c.CBarras = CBarras
        c.Modificado = Modificado
        c.TpPeca = TpPeca
        c.GrupoContab = GrupoContab
        c.Move_Stock = Move_Stock
        c.Prioritario = Prioritario
        c.Tipo = Tipo
        c.Quant_Etiq_Print = Quant_Etiq_Print
        c.TpTemperado = TpTemperado
        c.TipoProd = TipoProd
        c.Cons_Silica = Cons_Silica
        c.Activo = Activo
        c.Lixo = Lixo
        c.CxButylKgM = CxButylKgM
        c.CxMontagemKgM = CxMontagemKgM
        c.CxSilicaKgM = CxSilicaKgM
        c.DesperdicioRetCh_X = DesperdicioRetCh_X
        c.DesperdicioRetCh_Y = DesperdicioRetCh_Y
        Return c
    End Function

    '' Clone object as new
    Public Function CloneAsNew() As Object
        ' The clone loses EntityId, Cod_Auto and the barcode, and its on-hand, available and
        ' ordered stock drop to 0. Codigo, Existen_Min and every other field are kept, so the
        ' secondary key still equals the source's.
        Dim c As ProdutosTable = CType(Clone(), ProdutosTable)
        c.EntityId = Nothing
        c.Cod_Auto = 0
        c.CBarras = Nothing
        c.Existencias = 0
        c.Existen_Dispon = 0
        c.Existen_Encom = 0
        Return c
    End Function

End Class

End Namespace
