' Copies a chosen set of Documento_Ln rows into the document whose id is in _codDocAuto, either as
' an export that tracks how much of each line has already gone out or as a plain copy, depending
' on _tpExportacao. Exporta_Linhas reads the chosen lines in one query and binds them to
' GridLinhas. For each line with quantity left, it creates a work record and inserts a new line
' that points to that work. It then passes the source and new line ids to the helpers that copy
' works, profiles, rincão lines, surcharges and DXF data, and adjusts stock unless
' _stockManagementV2 is set. The class state _tpExportacao, _tpDocOrigem and _tpDocDestino decides
' which columns are copied, cleared or reset, and which stock counters move.
Imports Brirobex.BrirobexStockWS
Imports Brirobex.BrirobexA3WS
Imports Brirobex.BrirobexStockWSV2

Partial Public Class Tree_Export_Doc
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Exportar Linhas"

    ''' <summary>
    ''' Returns True only when at least one line was written and every step after it succeeded.
    ''' Linhas is a comma list of Codigo_Auto ids to read. CodDocSelec is written into the code
    ''' column that matches the origin document type. linesCount is only ever incremented, once per
    ''' line written, so it adds to whatever the caller passed in. message and messageIcon are set
    ''' on most failure paths. The "nothing left to export" path returns False and leaves them
    ''' untouched.
    ''' </summary>
    Private Function Exporta_Linhas(ByVal CodDocSelec As String, ByVal Linhas As String, ByRef linesCount As Integer, _
                    Optional ByRef message As String = "", _
                    Optional ByRef messageIcon As MessageBoxIcon = MessageBoxIcon.None) As Boolean

        ' The connection comes from the shared model context. The adapter below opens it for Fill
        ' if it is closed, and the context's transaction is attached to that same read.
        Dim _localConnection As SqlClient.SqlConnection

        Dim strSql As String
        Dim SqlAdapt As SqlClient.SqlDataAdapter
        Dim SQLDs As DataSet

        _localConnection = _modelContext.SqlConnection
        ' CodDocActual is the header code of the target document. CodDocExportado and
        ' CodWorkExportado are overwritten on every loop pass with the id of the line just
        ' inserted and the work just created.
        Dim CodDocActual As String = String.Empty
        Dim CodDocExportado As String = String.Empty
        Dim CodWorkExportado As String = String.Empty

        ' The same header code is used later to mark the header, to create one work per exported
        ' line, and to mark the source lines once all of them succeed.
        CodDocActual = GetDocumentoCbCodeFromId(_codDocAuto)

        ' Only Nothing is rejected here. An empty code passes this check and goes on to
        ' Actualiza_CodDestino and CriaWorkCb.
        If IsNothing(CodDocActual) Then
            message = "Erro ao obter código de documento!"
            messageIcon = MessageBoxIcon.Error
            Return False
        End If

        ' Only EXPORTA marks the header; COPIA goes straight to reading lines. Because the mark is
        ' written before any line is read, a later failure returns with the mark already applied,
        ' and this function does not clear it.
        If _tpExportacao = "EXPORTA" Then
            'Marca o documento como Exportado para garantir qua nao ha exportacoes multiplas do mesmo documento
            If Not Actualiza_CodDestino(CodDocActual, Linhas) Then

                message = "Erro ao actualizar codigo de documento exportado!"
                messageIcon = MessageBoxIcon.Error
                Return False
            End If
        End If

        strSql = String.Empty

        ' Rows are later read from the grid by cell position, so this column order is a contract.
        ' For example, 0 is Codigo_Auto, 2 is Quantidade, 10 is TpProd, 50–61 are CodGRM..CodVND,
        ' 62 is Prioritario and 140 is RIsencaoCode. Inserting or moving a column here shifts
        ' every index used below.
        strSql &= "SELECT" & vbNewLine
        strSql &= "    Codigo_Auto" & vbNewLine
        strSql &= "    ,Cod_Prod" & vbNewLine
        strSql &= "    ,Quantidade" & vbNewLine
        strSql &= "    ,Largura" & vbNewLine
        strSql &= "    ,Altura" & vbNewLine
        strSql &= "    ,CBarras" & vbNewLine
        strSql &= "    ,Area" & vbNewLine
        strSql &= "    ,Peso_Unit" & vbNewLine
        strSql &= "    ,Peso_TL" & vbNewLine
        strSql &= "    ,Notas" & vbNewLine
        strSql &= "    ,TpProd" & vbNewLine
        strSql &= "    ,CaixaDp" & vbNewLine
        strSql &= "    ,Cod_Prod_Dp" & vbNewLine
        strSql &= "    ,CaixaTrp" & vbNewLine
        strSql &= "    ,Cod_Prod_Trp" & vbNewLine
        strSql &= "    ,Descricao" & vbNewLine
        strSql &= "    ,ArestaMM" & vbNewLine
        strSql &= "    ,Area_Unit" & vbNewLine
        strSql &= "    ,Preco_M2" & vbNewLine
        strSql &= "    ,Preco_Unit" & vbNewLine
        strSql &= "    ,Descontos" & vbNewLine
        strSql &= "    ,Preco_Total" & vbNewLine
        strSql &= "    ,Desconto_1" & vbNewLine
        strSql &= "    ,Desconto_2" & vbNewLine
        strSql &= "    ,Desconto_3" & vbNewLine
        strSql &= "    ,NArestasLarg" & vbNewLine
        strSql &= "    ,NArestasAlt" & vbNewLine
        strSql &= "    ,Instalacao" & vbNewLine
        strSql &= "    ,NPerfilAlt" & vbNewLine
        strSql &= "    ,NPerfilLarg" & vbNewLine
        strSql &= "    ,Forma" & vbNewLine
        strSql &= "    ,Pronto" & vbNewLine
        strSql &= "    ,Executing" & vbNewLine
        strSql &= "    ,Optimizado" & vbNewLine
        strSql &= "    ,Optimizado2" & vbNewLine
        strSql &= "    ,Optimizado3" & vbNewLine
        strSql &= "    ,Linha" & vbNewLine
        strSql &= "    ,AreaOptz" & vbNewLine
        strSql &= "    ,Export_GRM" & vbNewLine
        strSql &= "    ,Export_GT" & vbNewLine
        strSql &= "    ,Export_GTO" & vbNewLine
        strSql &= "    ,Export_OP" & vbNewLine
        strSql &= "    ,Export_OPNC" & vbNewLine
        strSql &= "    ,Export_OPM" & vbNewLine
        strSql &= "    ,Export_FT" & vbNewLine
        strSql &= "    ,Export_ORC" & vbNewLine
        strSql &= "    ,Export_OPMT" & vbNewLine
        strSql &= "    ,Export_NTD" & vbNewLine
        strSql &= "    ,Export_NTC" & vbNewLine
        strSql &= "    ,Export_VND" & vbNewLine
        ' Blank or whitespace-only codes become NULL and others are trimmed, for example '  '
        ' gives NULL and ' AB ' gives 'AB'. Copied lines therefore carry NULL rather than empty
        ' strings into the code columns.
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodGRM))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodGRM)) END AS CodGRM" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodGT))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodGT)) END AS CodGT" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodGTO))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodGTO)) END AS CodGTO" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodOP))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodOP)) END AS CodOP" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodOPNC))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodOPNC)) END AS CodOPNC" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodOPM))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodOPM)) END AS CodOPM" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodFT))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodFT)) END AS CodFT" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodORC))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodORC)) END AS CodORC" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodOPMT))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodOPMT)) END AS CodOPMT" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodNTD))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodNTD)) END AS CodNTD" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodNTC))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodNTC)) END AS CodNTC" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodVND))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodVND)) END AS CodVND" & vbNewLine
        ' Prioritario sits between the code columns, which is why the insert reads cells 50–61,
        ' skips 62 for the code block, then continues at 63–65.
        strSql &= "    ,Prioritario" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodDEV))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodDEV)) END AS CodDEV" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodEMP))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodEMP)) END AS CodEMP" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodENC))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodENC)) END AS CodENC" & vbNewLine
        strSql &= "    ,Export_DEV" & vbNewLine
        strSql &= "    ,Export_EMP" & vbNewLine
        strSql &= "    ,Export_ENC" & vbNewLine
        strSql &= "    ,QuantProduzir" & vbNewLine
        strSql &= "    ,ArestaMM_2" & vbNewLine
        strSql &= "    ,ArestaMM_3" & vbNewLine
        strSql &= "    ,QuantProduzido" & vbNewLine
        strSql &= "    ,UMedida" & vbNewLine
        strSql &= "    ,Valor1" & vbNewLine
        strSql &= "    ,Valor2" & vbNewLine
        strSql &= "    ,Valor3" & vbNewLine
        strSql &= "    ,PrecoBase" & vbNewLine
        strSql &= "    ,ValorCXDP" & vbNewLine
        strSql &= "    ,ValorCXTP" & vbNewLine
        strSql &= "    ,PrecoManual" & vbNewLine
        strSql &= "    ,Taxa_Iva" & vbNewLine
        strSql &= "    ,Valor_Iva" & vbNewLine
        strSql &= "    ,Referencia" & vbNewLine
        strSql &= "    ,Agravamentos" & vbNewLine
        strSql &= "    ,Decalado" & vbNewLine
        strSql &= "    ,LargOpti_1" & vbNewLine
        strSql &= "    ,LargOpti_2" & vbNewLine
        strSql &= "    ,LargOpti_3" & vbNewLine
        strSql &= "    ,AltOpti_1" & vbNewLine
        strSql &= "    ,AltOpti_2" & vbNewLine
        strSql &= "    ,AltOpti_3" & vbNewLine
        strSql &= "    ,Area_Unit_Optz" & vbNewLine
        strSql &= "    ,Area_Total_Optz" & vbNewLine
        strSql &= "    ,Peso_unit_Optz" & vbNewLine
        strSql &= "    ,Peso_Total_Optz" & vbNewLine
        strSql &= "    ,Export_NC" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(Cod_NC))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(Cod_NC)) END AS Cod_NC" & vbNewLine
        strSql &= "    ,CodFornecedor" & vbNewLine
        strSql &= "    ,Export_FT_FC" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodFT_FC))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodFT_FC)) END AS CodFT_FC" & vbNewLine
        strSql &= "    ,Export_GRM_FC" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodGRM_FC))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodGRM_FC)) END AS CodGRM_FC" & vbNewLine
        strSql &= "    ,Export_GT_FC" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodGT_FC))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodGT_FC)) END AS CodGT_FC" & vbNewLine
        strSql &= "    ,Export_GTO_FC" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodGTO_FC))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodGTO_FC)) END AS CodGTO_FC" & vbNewLine
        strSql &= "    ,Export_VND_FC" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodVND_FC))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodVND_FC)) END AS CodVND_FC" & vbNewLine
        strSql &= "    ,Export_FR" & vbNewLine
        strSql &= "    ,CASE LEN(RTRIM(LTRIM(CodFR))) WHEN 0 THEN NULL ELSE RTRIM(LTRIM(CodFR)) END AS CodFR" & vbNewLine
        strSql &= "    ,ChMdCalc" & vbNewLine
        strSql &= "    ,MdCalc" & vbNewLine
        strSql &= "    ,CprdDesc" & vbNewLine
        strSql &= "    ,QtCprd" & vbNewLine
        strSql &= "    ,Cod_Lote" & vbNewLine
        strSql &= "    ,Quant_Seguranca" & vbNewLine
        ' A NULL exemption reason is read as a single space, so the copied line gets ' ' rather
        ' than NULL in RIsencao.
        strSql &= "    ,ISNULL(RIsencao,' ') AS RIsencao" & vbNewLine
        strSql &= "    ,VChapa" & vbNewLine
        strSql &= "    ,CtrCustos" & vbNewLine
        strSql &= "    ,CodigoExternoClienteCbId" & vbNewLine
        strSql &= "    ,CodigoExternoClienteCbCode" & vbNewLine
        strSql &= "    ,GroupedExternalCodeHeaderId" & vbNewLine
        strSql &= "    ,GroupedExternalCodeHeaderCode" & vbNewLine
        strSql &= "    ,GroupedExternalCodeHeaderQuantity" & vbNewLine
        strSql &= "    ,LineOrder" & vbNewLine
        strSql &= "    ,VLargura" & vbNewLine
        strSql &= "    ,VAltura" & vbNewLine
        strSql &= "    ,CodWork" & vbNewLine
        strSql &= "    ,QuantProduzir_2" & vbNewLine
        strSql &= "    ,QuantProduzido_2" & vbNewLine
        strSql &= "    ,QuantProduzir_3" & vbNewLine
        strSql &= "    ,QuantProduzido_3" & vbNewLine
        strSql &= "    ,OFM_StockOut_IDs" & vbNewLine
        strSql &= "    ,OFM_StockIn" & vbNewLine
        strSql &= "    ,OFM_Garbage" & vbNewLine
        strSql &= "    ,TaxCountryRegion" & vbNewLine
        strSql &= "    ,TaxCode" & vbNewLine
        strSql &= "    ,UniqueProductID" & vbNewLine
        strSql &= "    ,UniqueProductCode" & vbNewLine
        ' A NULL exemption code is replaced by the literal 'M17' at read time, so the inserted
        ' line never receives NULL in RIsencaoCode from this value.
        strSql &= "    ,ISNULL(RIsencaoCode,'M17') AS RIsencaoCode" & vbNewLine
        strSql &= "FROM Documento_Ln" & vbNewLine
        strSql &= "WHERE" & vbNewLine

        'Apenas identificadores numericos na lista de linhas
        Dim linhasIds As New List(Of String)
        ' Each comma-separated piece is trimmed and kept only if it parses as a Long, then
        ' rewritten from the parsed number. For example, "12, 7,abc,,30" becomes "12,7,30". A
        ' Nothing Linhas is treated as an empty string, so it yields no ids.
        For Each idLinha As String In If(Linhas, String.Empty).Split(","c)
            Dim idValor As Long
            If Long.TryParse(idLinha.Trim(), idValor) Then linhasIds.Add(idValor.ToString())
        Next

        ' With no valid ids the clause becomes "IN ()". That text is rejected by the server when
        ' Fill runs, inside the Try, so it ends in the Catch. A repeated id such as "5,5" still
        ' matches the row once, so it is exported once.
        strSql &= " Codigo_Auto IN (" & String.Join(",", linhasIds) & ")" & vbNewLine
        ' This order fixes the loop index i, and i + 1 becomes the new line's Linha value. A row
        ' skipped later for having no quantity left still uses up its number, so rows 1 and 3 can
        ' be written with no 2.
        strSql &= "ORDER BY Codigo ASC, LineOrder ASC, Codigo_Auto ASC"

        SqlAdapt = New SqlClient.SqlDataAdapter(strSql, _localConnection)

        SQLDs = New DataSet

        Try

            ' The read is enlisted in the context's transaction. SqlClient rejects a command on a
            ' connection that has an open local transaction unless that transaction is assigned to
            ' the command.
            SqlAdapt.SelectCommand.Transaction = _modelContext.SqlTransaction
            SqlAdapt.Fill(SQLDs, "DOCUMENTO_LN")

            ' The loaded table is bound to GridLinhas. All later per-line values are read back
            ' through the grid's cells, not through the DataTable.
            GridLinhas.DataSource = SQLDs.Tables.Item("DOCUMENTO_LN")

            ' Becomes True as soon as one line has quantity to write. If it stays False, the
            ' function returns False after the loop.
            Dim copiaEfectuada As Boolean = False

            ' Each row is processed completely before the next one: validate, insert, copy
            ' children, adjust stock. A failure mid-way returns with earlier rows already written,
            ' and this function does not remove them.
            For i As Integer = 0 To GridLinhas.RowCount - 1

                Dim _idCodDocLinha As Long
                '-1 => erro
                _idCodDocLinha = IIf(IsDBNull(GridLinhas.Rows(i).Cells(0).Value), -1, GridLinhas.Rows(i).Cells(0).Value)

                If Not IsNumeric(_idCodDocLinha) Then
                    message = "Erro ao obter ID de Linha de documento!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                Dim _tipoProduto As String = Nothing
                ' A missing product type stops the whole export at this row, not just this line.
                If IsDBNull(GridLinhas.Rows(i).Cells(10).Value) Or IsNothing(GridLinhas.Rows(i).Cells(10).Value) Then
                    message = "Erro ao obter Tipo de Produto de Linha de documento!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                _tipoProduto = GridLinhas.Rows(i).Cells(10).Value.ToString
                ' Only the four types PC, VS, VD and VT are accepted. The type later drives the
                ' Pronto/Optimizado flags and, in COPIA, the second and third production
                ' quantities.
                If Not {"PC", "VS", "VD", "VT"}.Contains(_tipoProduto) Then
                    message = "Erro ao obter Tipo de Produto de Linha de documento (desconhecido)!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                'Validar a quantidade de linha
                Dim _quantOriginal As Decimal = IIf(IsDBNull(GridLinhas.Rows(i).Cells(2).Value), -1, GridLinhas.Rows(i).Cells(2).Value)
                ' A DBNull quantity arrives here as -1 and fails. A quantity of zero passes this
                ' check but is skipped further down, because nothing remains to export.
                If _quantOriginal < 0 Then
                    message = "Erro ao exportar as linhas do documento (Quantidade Original Inválida)!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                'Obter a quantidade ja exportada da linha actual
                Dim _quantLinhaJaExportada As Decimal = 0
                ' Only EXPORTA subtracts previous exports. In COPIA the already-exported amount
                ' stays 0, so the full quantity is copied and moved in stock.
                If _tpExportacao = "EXPORTA" Then

                    ' The already-exported amount is looked up per source line and per
                    ' origin/destination type pair. The same line can therefore be exported
                    ' separately to different destination types.
                    _quantLinhaJaExportada = GetLineExportExportedQuantity(_idCodDocLinha, _tpDocOrigem, _tpDocDestino)

                    If _quantLinhaJaExportada < 0 Then
                        message = "Erro ao exportar as linhas do documento (Quantidade Inválida)!"
                        messageIcon = MessageBoxIcon.Error
                        Return False

                    ElseIf _quantLinhaJaExportada > _quantOriginal Then
                        ' An already-exported amount equal to the original is allowed here. It
                        ' leaves 0 remaining and the row is skipped just below.
                        message = "Erro ao exportar as linhas do documento (Quantidade Permitida Superior a Quantidade Original)!"
                        messageIcon = MessageBoxIcon.Error
                        Return False

                    End If
                End If

                'Obter a quantidade permitida para exportar (subtrair a ja exportada - exportada exterior - a quant original)
                _quantOriginal -= _quantLinhaJaExportada
                ' _quantOriginal now holds what is left. For example, 10 ordered with 4 already
                ' exported leaves 6, which is both inserted and moved in stock. With 10 already
                ' exported, 0 is left and the row is skipped.
                If _quantOriginal <= 0 Then Continue For

                copiaEfectuada = True
                ' Counted before the insert runs, so a row that fails later has already been added
                ' to the caller's count.
                linesCount += 1

                'Criar trabalho com o cabeçalho do documento
                CodWorkExportado = CriaWorkCb(CodDocActual)

                ' Each exported line gets its own new work, created before the INSERT because the
                ' new line's CodWork column takes this id. A result of zero or less stops the
                ' export.
                If CodWorkExportado <= 0 Then
                    message = "Erro ao criar trabalhos (cabeçalho)!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                ' No parameters are passed: every value is rendered into the SQL text by
                ' InsertFieldUtilSQL, so the column list below and the order of appended values
                ' must match one for one.
                Dim _sqlParameters As Dictionary(Of SqlClient.SqlParameter, Object) = Nothing
                Dim _success As Boolean = False
                Dim _returnValue As Object = Nothing

                'Inserir os dados no documento
                strSql = String.Empty
                ' Both mode branches further down must append the same number of values. EXPORTA
                ' and COPIA each add 46 values at the first split and 7 at the second, matching
                ' Export_GRM..CodFR and QuantProduzir_2..OFM_Garbage.
                strSql &= "INSERT INTO Documento_Ln" & vbNewLine
                strSql &= "    (" & vbNewLine
                strSql &= "        Codigo" & vbNewLine
                strSql &= "        ,Cod_Prod" & vbNewLine
                strSql &= "        ,Quantidade" & vbNewLine
                strSql &= "        ,Largura" & vbNewLine
                strSql &= "        ,Altura" & vbNewLine
                strSql &= "        ,CBarras" & vbNewLine
                strSql &= "        ,Area" & vbNewLine
                strSql &= "        ,Peso_Unit" & vbNewLine
                strSql &= "        ,Peso_TL" & vbNewLine
                strSql &= "        ,Notas" & vbNewLine
                strSql &= "        ,TpProd" & vbNewLine
                strSql &= "        ,CaixaDp" & vbNewLine
                strSql &= "        ,Cod_Prod_Dp" & vbNewLine
                strSql &= "        ,CaixaTrp" & vbNewLine
                strSql &= "        ,Cod_Prod_Trp" & vbNewLine
                strSql &= "        ,Descricao" & vbNewLine
                strSql &= "        ,ArestaMM" & vbNewLine
                strSql &= "        ,Area_Unit" & vbNewLine
                strSql &= "        ,Preco_M2" & vbNewLine
                strSql &= "        ,Preco_Unit" & vbNewLine
                strSql &= "        ,Descontos" & vbNewLine
                strSql &= "        ,Preco_Total" & vbNewLine
                strSql &= "        ,Desconto_1" & vbNewLine
                strSql &= "        ,Desconto_2" & vbNewLine
                strSql &= "        ,Desconto_3" & vbNewLine
                strSql &= "        ,NArestasLarg" & vbNewLine
                strSql &= "        ,NArestasAlt" & vbNewLine
                strSql &= "        ,Instalacao" & vbNewLine
                strSql &= "        ,NPerfilAlt" & vbNewLine
                strSql &= "        ,NPerfilLarg" & vbNewLine
                strSql &= "        ,Forma" & vbNewLine
                strSql &= "        ,Linha" & vbNewLine
                strSql &= "        ,AreaOptz" & vbNewLine
                strSql &= "        ,Prioritario" & vbNewLine
                strSql &= "        ,ArestaMM_2" & vbNewLine
                strSql &= "        ,ArestaMM_3" & vbNewLine
                strSql &= "        ,UMedida" & vbNewLine
                strSql &= "        ,Valor1" & vbNewLine
                strSql &= "        ,Valor2" & vbNewLine
                strSql &= "        ,Valor3" & vbNewLine
                strSql &= "        ,PrecoBase" & vbNewLine
                strSql &= "        ,ValorCXDP" & vbNewLine
                strSql &= "        ,ValorCXTP" & vbNewLine
                strSql &= "        ,PrecoManual" & vbNewLine
                strSql &= "        ,Taxa_Iva" & vbNewLine
                strSql &= "        ,Valor_Iva" & vbNewLine
                strSql &= "        ,Referencia" & vbNewLine
                strSql &= "        ,Agravamentos" & vbNewLine
                strSql &= "        ,Decalado" & vbNewLine
                strSql &= "        ,LargOpti_1" & vbNewLine
                strSql &= "        ,LargOpti_2" & vbNewLine
                strSql &= "        ,LargOpti_3" & vbNewLine
                strSql &= "        ,AltOpti_1" & vbNewLine
                strSql &= "        ,AltOpti_2" & vbNewLine
                strSql &= "        ,AltOpti_3" & vbNewLine
                strSql &= "        ,Area_Unit_Optz" & vbNewLine
                strSql &= "        ,Area_Total_Optz" & vbNewLine
                strSql &= "        ,Peso_unit_Optz" & vbNewLine
                strSql &= "        ,Peso_Total_Optz" & vbNewLine
                strSql &= "        ,CodFornecedor" & vbNewLine
                strSql &= "        ,ChMdCalc" & vbNewLine
                strSql &= "        ,MdCalc" & vbNewLine
                strSql &= "        ,CprdDesc" & vbNewLine
                strSql &= "        ,QtCprd" & vbNewLine
                strSql &= "        ,Cod_Lote" & vbNewLine
                strSql &= "        ,Quant_Seguranca" & vbNewLine
                strSql &= "        ,RIsencao" & vbNewLine
                strSql &= "        ,VChapa" & vbNewLine
                strSql &= "        ,CtrCustos" & vbNewLine
                strSql &= "        ,CodigoExternoClienteCbId" & vbNewLine
                strSql &= "        ,CodigoExternoClienteCbCode" & vbNewLine
                strSql &= "        ,GroupedExternalCodeHeaderId" & vbNewLine
                strSql &= "        ,GroupedExternalCodeHeaderCode" & vbNewLine
                strSql &= "        ,GroupedExternalCodeHeaderQuantity" & vbNewLine
                strSql &= "        ,LineOrder" & vbNewLine
                ' Orig_Retalhos and BLOQUEIA_EXPORTACOES are not read from the source line. They
                ' receive fixed values (NULL and False) further down.
                strSql &= "        ,Orig_Retalhos" & vbNewLine
                strSql &= "        ,BLOQUEIA_EXPORTACOES" & vbNewLine
                strSql &= "        ,CodWork" & vbNewLine
                strSql &= "        ,Pronto" & vbNewLine
                strSql &= "        ,Executing" & vbNewLine
                strSql &= "        ,Optimizado" & vbNewLine
                strSql &= "        ,Optimizado2" & vbNewLine
                strSql &= "        ,Optimizado3" & vbNewLine
                strSql &= "        ,Export_GRM" & vbNewLine
                strSql &= "        ,Export_GT" & vbNewLine
                strSql &= "        ,Export_GTO" & vbNewLine
                strSql &= "        ,Export_OP" & vbNewLine
                strSql &= "        ,Export_OPNC" & vbNewLine
                strSql &= "        ,Export_OPM" & vbNewLine
                strSql &= "        ,Export_FT" & vbNewLine
                strSql &= "        ,Export_ORC" & vbNewLine
                strSql &= "        ,Export_OPMT" & vbNewLine
                strSql &= "        ,Export_NTD" & vbNewLine
                strSql &= "        ,Export_NTC" & vbNewLine
                strSql &= "        ,Export_VND" & vbNewLine
                strSql &= "        ,CodGRM" & vbNewLine
                strSql &= "        ,CodGT" & vbNewLine
                strSql &= "        ,CodGTO" & vbNewLine
                strSql &= "        ,CodOP" & vbNewLine
                strSql &= "        ,CodOPNC" & vbNewLine
                strSql &= "        ,CodOPM" & vbNewLine
                strSql &= "        ,CodFT" & vbNewLine
                strSql &= "        ,CodORC" & vbNewLine
                strSql &= "        ,CodOPMT" & vbNewLine
                strSql &= "        ,CodNTD" & vbNewLine
                strSql &= "        ,CodNTC" & vbNewLine
                strSql &= "        ,CodVND" & vbNewLine
                strSql &= "        ,CodDEV" & vbNewLine
                strSql &= "        ,CodEMP" & vbNewLine
                strSql &= "        ,CodENC" & vbNewLine
                strSql &= "        ,Export_DEV" & vbNewLine
                strSql &= "        ,Export_EMP" & vbNewLine
                strSql &= "        ,Export_ENC" & vbNewLine
                strSql &= "        ,QuantProduzir" & vbNewLine
                strSql &= "        ,QuantProduzido" & vbNewLine
                strSql &= "        ,Export_NC" & vbNewLine
                strSql &= "        ,Cod_NC" & vbNewLine
                strSql &= "        ,Export_FT_FC" & vbNewLine
                strSql &= "        ,CodFT_FC" & vbNewLine
                strSql &= "        ,Export_GRM_FC" & vbNewLine
                strSql &= "        ,CodGRM_FC" & vbNewLine
                strSql &= "        ,Export_GT_FC" & vbNewLine
                strSql &= "        ,CodGT_FC" & vbNewLine
                strSql &= "        ,Export_GTO_FC" & vbNewLine
                strSql &= "        ,CodGTO_FC" & vbNewLine
                strSql &= "        ,Export_VND_FC" & vbNewLine
                strSql &= "        ,CodVND_FC" & vbNewLine
                strSql &= "        ,Export_FR" & vbNewLine
                strSql &= "        ,CodFR" & vbNewLine
                strSql &= "        ,VLargura" & vbNewLine
                strSql &= "        ,VAltura" & vbNewLine
                strSql &= "        ,QuantProduzir_2" & vbNewLine
                strSql &= "        ,QuantProduzido_2" & vbNewLine
                strSql &= "        ,QuantProduzir_3" & vbNewLine
                strSql &= "        ,QuantProduzido_3" & vbNewLine
                strSql &= "        ,OFM_StockOut_IDs" & vbNewLine
                strSql &= "        ,OFM_StockIn" & vbNewLine
                strSql &= "        ,OFM_Garbage" & vbNewLine
                strSql &= "        ,TaxCountryRegion" & vbNewLine
                strSql &= "        ,TaxCode" & vbNewLine
                strSql &= "        ,UniqueProductID" & vbNewLine
                strSql &= "        ,UniqueProductCode" & vbNewLine
                strSql &= "        ,RIsencaoCode" & vbNewLine
                strSql &= "    )" & vbNewLine
                strSql &= "VALUES" & vbNewLine
                strSql &= "    (" & vbNewLine
                ' Codigo is the target header id, so every new line is attached to the document
                ' being filled, not to the source document.
                strSql &= CLng(_codDocAuto) & vbNewLine

                With GridLinhas.Rows(i)

                    'Por a linha exportada com a quantidade permitida para exportar
                    Dim newQuantidade As Decimal = CDec(.Cells(2).Value) - _quantLinhaJaExportada
                    Dim _ordemExp As Integer = i + 1

                    ' Cells 1 to 30 map one to one onto Cod_Prod..Forma, except Quantidade, where
                    ' the reduced amount replaces cell 2.
                    strSql &= InsertFieldUtilSQL(.Cells(1).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(newQuantidade, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(3).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(4).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(5).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(6).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(7).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(8).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(9).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(10).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(11).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(12).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(13).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(14).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(15).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(16).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(17).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(18).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(19).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(20).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(21).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(22).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(23).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(24).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(25).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(26).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(27).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(28).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(29).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(30).Value, ",", vbNewLine, GetType(String))
                    ' Cells 31–36 (status flags and the old Linha) are skipped. The flags are
                    ' recomputed from the product type below, and Linha is replaced by _ordemExp.
                    strSql &= InsertFieldUtilSQL(_ordemExp, ",", vbNewLine, GetType(Integer)) 'Escrever a ordem exportada da linha de documento (respeitando a ordem original)
                    ' From here the values jump by position through the SELECT list to follow the
                    ' INSERT column order: AreaOptz is cell 37, Prioritario 62, ArestaMM_2/_3 are
                    ' 70–71, and UMedida..Peso_Total_Optz are 73–95.
                    strSql &= InsertFieldUtilSQL(.Cells(37).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(62).Value, ",", vbNewLine, GetType(Boolean))
                    strSql &= InsertFieldUtilSQL(.Cells(70).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(71).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(73).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(74).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(75).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(76).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(77).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(78).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(79).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(80).Value, ",", vbNewLine, GetType(Boolean))
                    strSql &= InsertFieldUtilSQL(.Cells(81).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(82).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(83).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(84).Value, ",", vbNewLine, GetType(Boolean))
                    strSql &= InsertFieldUtilSQL(.Cells(85).Value, ",", vbNewLine, GetType(Boolean))
                    strSql &= InsertFieldUtilSQL(.Cells(86).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(87).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(88).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(89).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(90).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(91).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(92).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(93).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(94).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(95).Value, ",", vbNewLine, GetType(Decimal))
                    strSql &= InsertFieldUtilSQL(.Cells(98).Value, ",", vbNewLine, GetType(String))
                    ' Cells 111–124 (ChMdCalc through GroupedExternalCodeHeaderQuantity) are
                    ' copied in order. Cell 98, CodFornecedor, is written just before them.
                    strSql &= InsertFieldUtilSQL(.Cells(111).Value, ",", vbNewLine, GetType(Boolean))
                    strSql &= InsertFieldUtilSQL(.Cells(112).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(113).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(114).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(115).Value, ",", vbNewLine, GetType(Long))
                    strSql &= InsertFieldUtilSQL(.Cells(116).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(117).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(118).Value, ",", vbNewLine, GetType(Boolean))
                    strSql &= InsertFieldUtilSQL(.Cells(119).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(120).Value, ",", vbNewLine, GetType(Long))
                    strSql &= InsertFieldUtilSQL(.Cells(121).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(122).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(123).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(124).Value, ",", vbNewLine, GetType(Decimal))
                    ' LineOrder is written as NULL and not copied, so ordering on the new document
                    ' comes from the Linha value set above.
                    strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(Long))
                    strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                    ' Links the new line to the work created for it earlier in this pass.
                    strSql &= InsertFieldUtilSQL(CodWorkExportado, ",", vbNewLine, GetType(Integer)) 'Criar trabalho para o cabeçalho (tabela work)
                    ' Flags by product type: PC gives Pronto, Optimizado, Optimizado 2 and
                    ' Optimizado 3 all True. VS gives False, False, True, True. VD gives False,
                    ' False, False, True. VT gives all False. Executing is always False.
                    strSql &= InsertFieldUtilSQL(_tipoProduto = "PC", ",", vbNewLine, GetType(Boolean)) 'Pronto
                    strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean)) 'Executing
                    strSql &= InsertFieldUtilSQL(_tipoProduto = "PC", ",", vbNewLine, GetType(Boolean)) 'Optimizado
                    strSql &= InsertFieldUtilSQL({"PC", "VS"}.Contains(_tipoProduto), ",", vbNewLine, GetType(Boolean)) 'Optimizado 2
                    strSql &= InsertFieldUtilSQL(_tipoProduto <> "VT", ",", vbNewLine, GetType(Boolean)) 'Optimizado 3
                    ' In EXPORTA the twelve Export_* flags are carried over. Each code column is
                    ' then filled by one rule: the column keyed to the origin type gets
                    ' CodDocSelec, the column keyed to the destination type is cleared, and any
                    ' other column keeps the source value.
                    If _tpExportacao = "EXPORTA" Then
                        strSql &= InsertFieldUtilSQL(.Cells(38).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(39).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(40).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(41).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(42).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(43).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(44).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(45).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(46).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(47).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(48).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(49).Value, ",", vbNewLine, GetType(Boolean))
                        ' Worked case with origin 3 and destination 7: CodGRM (key 7) becomes
                        ' NULL, CodOP (key 3) becomes CodDocSelec, and CodGT, CodGTO and the rest
                        ' keep the values read from the source line.
                        strSql &= InsertFieldUtilSQL(If(_tpDocOrigem = 7, CodDocSelec, If(_tpDocDestino = 7, Nothing, .Cells(50).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If(_tpDocOrigem = 8, CodDocSelec, If(_tpDocDestino = 8, Nothing, .Cells(51).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If(_tpDocOrigem = 9, CodDocSelec, If(_tpDocDestino = 9, Nothing, .Cells(52).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If(_tpDocOrigem = 3, CodDocSelec, If(_tpDocDestino = 3, Nothing, .Cells(53).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If(_tpDocOrigem = 5, CodDocSelec, If(_tpDocDestino = 5, Nothing, .Cells(54).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If(_tpDocOrigem = 4, CodDocSelec, If(_tpDocDestino = 4, Nothing, .Cells(55).Value)), ",", vbNewLine, GetType(String))
                        ' Some columns are keyed by two types, for example 1 or 14 for this one.
                        ' Either type of the pair triggers the set or clear rule.
                        strSql &= InsertFieldUtilSQL(If({1, 14}.Contains(_tpDocOrigem), CodDocSelec, If({1, 14}.Contains(_tpDocDestino), Nothing, .Cells(56).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If(_tpDocOrigem = 12, CodDocSelec, If(_tpDocDestino = 12, Nothing, .Cells(57).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If(_tpDocOrigem = 6, CodDocSelec, If(_tpDocDestino = 6, Nothing, .Cells(58).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If({10, 17}.Contains(_tpDocOrigem), CodDocSelec, If({10, 17}.Contains(_tpDocDestino), Nothing, .Cells(59).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If({11, 18}.Contains(_tpDocOrigem), CodDocSelec, If({11, 18}.Contains(_tpDocDestino), Nothing, .Cells(60).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If({13, 24}.Contains(_tpDocOrigem), CodDocSelec, If({13, 24}.Contains(_tpDocDestino), Nothing, .Cells(61).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If({19, 20}.Contains(_tpDocOrigem), CodDocSelec, If({19, 20}.Contains(_tpDocDestino), Nothing, .Cells(63).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If(_tpDocOrigem = 21, CodDocSelec, If(_tpDocDestino = 21, Nothing, .Cells(64).Value)), ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(If(_tpDocOrigem = 23, CodDocSelec, If(_tpDocDestino = 23, Nothing, .Cells(65).Value)), ",", vbNewLine, GetType(String))
                        ' Export_DEV/EMP/ENC and the two production counters (cells 69 and 72) are
                        ' copied unchanged in EXPORTA, so progress recorded on the source line
                        ' travels with it.
                        strSql &= InsertFieldUtilSQL(.Cells(66).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(67).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(68).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(69).Value, ",", vbNewLine, GetType(Integer))
                        strSql &= InsertFieldUtilSQL(.Cells(72).Value, ",", vbNewLine, GetType(Integer))
                        strSql &= InsertFieldUtilSQL(.Cells(96).Value, ",", vbNewLine, GetType(Boolean))
                        ' Cell 97, Cod_NC, follows the same rule with type 25 as its key.
                        strSql &= InsertFieldUtilSQL(If(_tpDocOrigem = 25, CodDocSelec, If(_tpDocDestino = 25, Nothing, .Cells(97).Value)), ",", vbNewLine, GetType(String))
                        ' Cells 99–109 are the _FC export flags and codes and Export_FR. They are
                        ' copied without the origin/destination rule.
                        strSql &= InsertFieldUtilSQL(.Cells(99).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(100).Value, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(.Cells(101).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(102).Value, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(.Cells(103).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(104).Value, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(.Cells(105).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(106).Value, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(.Cells(107).Value, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(.Cells(108).Value, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(.Cells(109).Value, ",", vbNewLine, GetType(Boolean))
                        ' By column position this value fills CodFR, the last column of the block,
                        ' with type 45 as its key for the set or clear rule.
                        strSql &= InsertFieldUtilSQL(If({45}.Contains(_tpDocOrigem), CodDocSelec, If({45}.Contains(_tpDocDestino), Nothing, .Cells(110).Value)), ",", vbNewLine, GetType(String)) 'Cod_NC
                    ElseIf _tpExportacao = "COPIA" Then
                        ' COPIA starts the new line with no export history: every Export_* flag is
                        ' False and every code column is NULL, whatever the source line had.
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        ' QuantProduzir takes the raw cell 2 quantity. QuantProduzido starts at 0,
                        ' so the copy begins with nothing produced.
                        strSql &= InsertFieldUtilSQL(.Cells(2).Value, ",", vbNewLine, GetType(Integer))
                        strSql &= InsertFieldUtilSQL(0, ",", vbNewLine, GetType(Integer))
                        ' The remaining export flag and code pairs (Export_NC/Cod_NC through
                        ' Export_FR/CodFR) alternate False and NULL, keeping the same count as the
                        ' EXPORTA branch.
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(False, ",", vbNewLine, GetType(Boolean))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))


                    End If

                    ' VLargura and VAltura (cells 126–127) are copied in both modes, between the
                    ' two mode-dependent blocks.
                    strSql &= InsertFieldUtilSQL(.Cells(126).Value, ",", vbNewLine, GetType(Integer))
                    strSql &= InsertFieldUtilSQL(.Cells(127).Value, ",", vbNewLine, GetType(Integer))

                    If _tpExportacao = "EXPORTA" Then
                        ' In EXPORTA the second and third production counters and the three OFM
                        ' fields are copied from cells 129–135. Cell 128, the old CodWork, is
                        ' never read because the new line has its own work.
                        strSql &= InsertFieldUtilSQL(.Cells(129).Value, ",", vbNewLine, GetType(Integer))
                        strSql &= InsertFieldUtilSQL(.Cells(130).Value, ",", vbNewLine, GetType(Integer))
                        strSql &= InsertFieldUtilSQL(.Cells(131).Value, ",", vbNewLine, GetType(Integer))
                        strSql &= InsertFieldUtilSQL(.Cells(132).Value, ",", vbNewLine, GetType(Integer))
                        strSql &= InsertFieldUtilSQL(.Cells(133).Value, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(.Cells(134).Value, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(.Cells(135).Value, ",", vbNewLine, GetType(String))

                    ElseIf _tpExportacao = "COPIA" Then

                        'Estes 2 campos *talvez* nao fazem sentido, foram importados da exportacao
                        If .Cells(10).Value = "VD" Or .Cells(10).Value = "VT" Then
                            ' In COPIA the second and third stages are derived from the product
                            ' type. For a VT line of quantity 5, the values are QuantProduzir_2 =
                            ' 5, QuantProduzido_2 = 0, QuantProduzir_3 = 5, QuantProduzido_3 = 0.
                            ' For VD only _2 gets 5, and for PC or VS both get 0.
                            strSql &= InsertFieldUtilSQL(.Cells(2).Value, ",", vbNewLine, GetType(Integer))
                        Else
                            strSql &= InsertFieldUtilSQL(0, ",", vbNewLine, GetType(Integer))
                        End If

                        strSql &= InsertFieldUtilSQL(0, ",", vbNewLine, GetType(Integer))

                        If .Cells(10).Value = "VT" Then
                            strSql &= InsertFieldUtilSQL(.Cells(2).Value, ",", vbNewLine, GetType(Integer))
                        Else
                            strSql &= InsertFieldUtilSQL(0, ",", vbNewLine, GetType(Integer))
                        End If

                        strSql &= InsertFieldUtilSQL(0, ",", vbNewLine, GetType(Integer))
                        ' OFM stock references are left NULL on a copy.
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))
                        strSql &= InsertFieldUtilSQL(Nothing, ",", vbNewLine, GetType(String))

                    End If

                    ' The tax, product and exemption columns (cells 136–140) are copied in both
                    ' modes and close the value list.
                    strSql &= InsertFieldUtilSQL(.Cells(136).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(137).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(138).Value, ",", vbNewLine, GetType(Long))
                    strSql &= InsertFieldUtilSQL(.Cells(139).Value, ",", vbNewLine, GetType(String))
                    strSql &= InsertFieldUtilSQL(.Cells(140).Value, ",", vbNewLine, GetType(String))

                    ' SCOPE_IDENTITY gives the id of the line this INSERT wrote. It becomes
                    ' CodDocExportado and links every child record exported below.
                    strSql &= ") SELECT SCOPE_IDENTITY()" & vbNewLine

                End With

                ' The scalar returned is the SCOPE_IDENTITY value appended to the batch. A failed
                ' execution is logged through the context's last exception before returning.
                _returnValue = _modelContext.ExecuteScalar(strSql, _sqlParameters, _success)
                If Not _success Then
                    _modelContext.LogException(_modelContext.LastException)
                    message = "Erro ao exportar as linhas do documento (inserir)!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                ' A successful execution that still produced no scalar is treated as a failure,
                ' because every child export below needs the new line id.
                If IsNothing(_returnValue) Then
                    message = "Erro ao exportar as linhas do documento (inserir - sem código)!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                'Preencher o N.Documento com o seu Código
                CodDocExportado = _returnValue.ToString

                ' The child helpers all take the source line id (cell 0) and the new line id, and
                ' run in a fixed order: works, profiles, rincão lines, surcharges, DXF drawings,
                ' DXF shapes.
                If Not Exportar_Trabalhos_Linhas(_codDocAuto, GridLinhas.Rows(i).Cells(0).Value.ToString, CodDocExportado, CodWorkExportado) Then
                    message = "Erro ao exportar os trabalhos das linhas!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                'Exportar linhas de perfil e rincão para ser possível exportar desenhos
                'Exportar Linhas de Perfil (tem de ser antes do rincao porque o agravamento pode estar associado ao perfil e nao ao rincao)
                If Not ExportaPerfilLinha(CLng(GridLinhas.Rows(i).Cells(0).Value), CLng(CodDocExportado)) Then
                    ' A failure in any child helper stops the whole export. Children already
                    ' written for this line and for earlier lines stay in place, because this
                    ' function does not remove them.
                    message = "Erro ao exportar linhas de perfil!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                'Exportar Linhas de Rincao
                If Not ExportaRincaoLinha(CLng(GridLinhas.Rows(i).Cells(0).Value), CLng(CodDocExportado)) Then
                    message = "Erro ao copiar linhas de rincão!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                'Exportar Agravamentos da Linha
                If Not ExportaAgravamentosLinha(CLng(GridLinhas.Rows(i).Cells(0).Value), CLng(CodDocExportado)) Then
                    message = "Erro ao exportar agravamentos da linha!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                'Exportar Dxf
                If Not ExportaDxfDraw(CLng(GridLinhas.Rows(i).Cells(0).Value), CLng(CodDocExportado)) Then
                    ' DXF drawings are exported before their shape details, which runs in a
                    ' separate helper immediately after.
                    message = "Erro ao exportar DXFs!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                'Exportar Dxf-Shapes
                If Not ExportaDxfDrawDetail(CLng(GridLinhas.Rows(i).Cells(0).Value), CLng(CodDocExportado)) Then
                    message = "Erro ao exportar DXFs (shapes)!"
                    messageIcon = MessageBoxIcon.Error
                    Return False
                End If

                'Tratar do stock na exportacao
                ' A line exported in part before moves only the quantity left.
                If Not _stockManagementV2.Equals(True) Then

                    ' Stock moves use the remaining quantity, not the line's full quantity, so a
                    ' second partial export moves only what was not moved before.
                    Dim codProduto As String = GridLinhas.Rows(i).Cells(1).Value.ToString
                    ' A DBNull dimension is turned into the text "0" before it is passed to the
                    ' stock helpers.
                    Dim altura As String = If(IsDBNull(GridLinhas.Rows(i).Cells(3).Value), 0, CInt(GridLinhas.Rows(i).Cells(3).Value).ToString)
                    Dim largura As String = If(IsDBNull(GridLinhas.Rows(i).Cells(4).Value), 0, CInt(GridLinhas.Rows(i).Cells(4).Value).ToString)
                    Dim quantidade As String = _quantOriginal.ToString

                    ' In EXPORTA the stock change depends on the origin and destination type pair.
                    ' Any pair not listed below leaves stock unchanged. Each helper signals
                    ' failure by returning -1.
                    If _tpExportacao = "EXPORTA" Then

                        'Descontar stock fisico e disponivel
                        If {3, 5, 6}.Contains(_tpDocOrigem) And {1, 7, 8, 9, 20, 21}.Contains(_tpDocDestino) Then

                            ' Origins 3, 5 or 6 going to 1, 7, 8, 9, 20 or 21 reduce physical
                            ' stock only. For example, 6 remaining units moved from origin 5 to
                            ' destination 7 take 6 off physical stock.
                            If Descontar_Stock_Fisico(codProduto, altura, largura, quantidade) = -1 Then
                                message = "Erro ao descontar stock!"
                                messageIcon = MessageBoxIcon.Error
                                Return False
                            End If

                        ElseIf _tpDocOrigem = 23 And {14, 16, 20, 22}.Contains(_tpDocDestino) Then

                            'Adicionar o Stock Fisico na Aceitacao de Compra
                            If Adicionar_Stock_Fisico(codProduto, altura, largura, quantidade) = -1 Then
                                ' Origin 23 going to 14, 16, 20 or 22 makes two moves: physical
                                ' stock goes up and ordered stock goes down by the same amount. If
                                ' the second call fails, the first has already been applied.
                                message = "Erro ao adicionar stock!"
                                messageIcon = MessageBoxIcon.Error
                                Return False
                            End If

                            'Descontar Stock Encomendado na Aceitacao de Compra
                            If Descontar_Stock_Encomendado(codProduto, altura, largura, quantidade) = -1 Then
                                message = "Erro ao adicionar stock encomendado!"
                                messageIcon = MessageBoxIcon.Error
                                Return False
                            End If

                        ElseIf _tpDocOrigem = 12 And {3, 4, 5, 6}.Contains(_tpDocDestino) Then
                            ' Origin 12 going to 3, 4, 5 or 6 reduces only available stock.
                            If Descontar_Stock_Disponivel(codProduto, altura, largura, quantidade) = -1 Then
                                message = "Erro ao descontar stock disponivel!"
                                messageIcon = MessageBoxIcon.Error
                                Return False
                            End If

                        ElseIf _tpDocOrigem = 12 And {1, 7, 8, 9, 13, 45}.Contains(_tpDocDestino) Then
                            ' Origin 12 going to 1, 7, 8, 9, 13 or 45 reduces both counters:
                            ' available first, then physical. For 4 units, both drop by 4.
                            If Descontar_Stock_Disponivel(codProduto, altura, largura, quantidade) = -1 Then
                                message = "Erro ao descontar stock disponivel!"
                                messageIcon = MessageBoxIcon.Error
                                Return False
                            End If

                            If Descontar_Stock_Fisico(codProduto, altura, largura, quantidade) = -1 Then
                                message = "Erro ao descontar stock!"
                                messageIcon = MessageBoxIcon.Error
                                Return False
                            End If
                        End If

                    ElseIf _tpExportacao = "COPIA" Then

                        'Descontar stock disponivel
                        If Descontar_Stock_Disponivel(codProduto, altura, largura, quantidade) = -1 Then
                            ' A COPIA always reduces available stock by the copied quantity,
                            ' whatever the origin and destination types.
                            message = "Erro ao descontar stock disponivel!"
                            messageIcon = MessageBoxIcon.Error
                            Return False
                        End If

                    End If

                End If

            Next

            ' Reached when every row was skipped for having nothing left. The function returns
            ' False without setting message, and skips marking the lines and updating the counter.
            If Not copiaEfectuada Then
                Return False
            End If

        Catch ex As Exception
            ' Any exception in the read, the loop or the helpers ends here. It is logged, and the
            ' message is chosen by mode, with a generic text for any mode not named.
            _modelContext.LogException(ex)

            If _tpExportacao = "EXPORTA" Then
                message = "Erro ao exportar as linhas do documento!"
                messageIcon = MessageBoxIcon.Error

            ElseIf _tpExportacao = "COPIA" Then
                message = "Erro ao copiar as linhas do documento!"
                messageIcon = MessageBoxIcon.Error

            ElseIf _tpExportacao = "AGRUPA" Then
                message = "Erro ao agrupar as linhas do documento!"
                messageIcon = MessageBoxIcon.Error

            Else
                message = "Erro!"
                messageIcon = MessageBoxIcon.Error

            End If

            Return False
        End Try

        ' Lines are marked only after every row succeeded. The raw Linhas string is passed, not
        ' the filtered id list, so rows skipped for having no quantity left are included.
        If _tpExportacao = "EXPORTA" Then

            'Ao exportar uma linha tem que ser marcada para que não se exportada novamente
            If Not Marcar_Linhas_Exportadas_Agrupadas(CodDocActual, Linhas) Then
                message = "Erro ao marcar linhas do documento como exportadas #1!"
                messageIcon = MessageBoxIcon.Error
                Return False
            End If
        End If

        'Actualizar contador do documento
        If Not Actualiza_Contador_Documento() Then
            ' The document counter is updated in both modes and only after marking. A failure here
            ' returns False even though the new lines already exist.
            message = "Erro ao actualizar contador do documento!"
            messageIcon = MessageBoxIcon.Error
            Return False
        End If

        ' Reached only when at least one line was written and marking and the counter update both
        ' succeeded.
        Return True

    End Function

#End Region

End Class
