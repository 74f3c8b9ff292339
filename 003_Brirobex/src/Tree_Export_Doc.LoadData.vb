' Loads document headers and their lines for one document type and year range from SQL Server and
' shows them in TreeListView as a two-level tree: one bold header node per document, with its
' lines as children. LoadData builds two parallel queries whose filters must pick the same set of
' headers. It fills both into one DataSet and links them with a relation. It then checks every row
' and works out, per line, how much quantity remains against what was already exported to the
' destination. The form fields _tpExportacao and _tpDocDestino choose extra filters, and two
' lazily created fonts are shared by all nodes until the form's Disposed event releases them.
Imports System.Data.SqlClient
Imports Brirobex.Lib
Imports Brirobex.Model

Partial Public Class Tree_Export_Doc
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Bold font shared by every header node; it is created on the first header and reused, so
    ''' disposing it from a single node would affect all the others.
    ''' </summary>
    Private _docCbNodeFont As Font
    Private _docLnNodeFont As Font

    ''' <summary>
    ''' Runs when the form is disposed. A font exists only if LoadData has built at least one node
    ''' of that kind, hence the Nothing checks.
    ''' </summary>
    Private Sub ReleaseNodeFonts(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Disposed
        If _docCbNodeFont IsNot Nothing Then _docCbNodeFont.Dispose()
        If _docLnNodeFont IsNot Nothing Then _docLnNodeFont.Dispose()
    End Sub

    ''' <summary>
    ''' TipoDoc and DocDestino are numeric strings passed through CInt. CodDoc, CodCliente and
    ''' NomeCliente are alternative filters, and only the first one that is not Nothing is applied.
    ''' Returns False on a rejected year filter (silently) or on any failure (after a message box),
    ''' and True once the tree is built.
    ''' </summary>
    Private Function LoadData(ByVal TipoDoc As String, ByVal DocDestino As String, Optional ByVal CodDoc As String = Nothing, Optional ByVal CodCliente As String = Nothing, Optional ByVal NomeCliente As String = Nothing) As Boolean

        Dim Ssql As String

        Dim oSqlConnection As SqlConnection = _modelContext.SqlConnection()
        Dim oDtSet As New DataSet

        Dim odataRelation As DataRelation

        'Filtros a passar para a instrução SQL
        Dim FiltroSQL As String = String.Empty

        'Preparar o TreeListNode
        TreeListView.Nodes.Clear()
        ' These calls are paired with the Finally block, so every early Return still resumes the
        ' control. The node list is cleared before validation, so a rejected filter leaves an
        ' empty tree.
        TreeListView.BeginUpdate()
        TreeListView.SuspendLayout()
        Try

        'Verificar se foi definido o Filtro
        If (Not IsNumeric(ToolStripComboBoxAno1.SelectedItem)) Or (Not IsNumeric(ToolStripComboBoxAno2.SelectedItem)) Then
            ' A non-numeric year selection returns False without any message to the user.
            Return False
        End If

        ' Each year must lie between 2000 and 2999. The code does not check that Ano1 is not after
        ' Ano2; for example, 2023 and 2021 pass here, the YEAR range matches nothing, and the
        ' method returns True with an empty tree.
        If (ToolStripComboBoxAno1.SelectedItem < 2000 Or ToolStripComboBoxAno1.SelectedItem > 2999) Then
            Return False
        End If

        If (ToolStripComboBoxAno2.SelectedItem < 2000 Or ToolStripComboBoxAno2.SelectedItem > 2999) Then
            Return False
        End If

        ' Separate dictionaries hold separate SqlParameter instances because a parameter can
        ' belong to only one command's collection at a time. Every name must be added to both,
        ' because FiltroSQL is pasted into both queries and refers to the same parameter names.
        Dim DocumentoCbSqlParameters As New Dictionary(Of SqlParameter, Object)
        Dim DocumentoLnSqlParameters As New Dictionary(Of SqlParameter, Object)

        DocumentoCbSqlParameters.Add(New SqlParameter("@TipoDoc", SqlDbType.Int), CInt(TipoDoc))
        DocumentoLnSqlParameters.Add(New SqlParameter("@TipoDoc", SqlDbType.Int), CInt(TipoDoc))

        ' FiltroSQL is appended to the header WHERE clause and to the line query's subquery over
        ' Documento_Cb. Its unqualified columns therefore resolve against Documento_Cb in both
        ' places.
        FiltroSQL = FiltroSQL & " AND YEAR(DataEmissao) >= @YearDataEmissao1 "
        FiltroSQL = FiltroSQL & " AND YEAR(DataEmissao) <= @YearDataEmissao2 "

        DocumentoCbSqlParameters.Add(New SqlParameter("@YearDataEmissao1", SqlDbType.Int), CInt(ToolStripComboBoxAno1.SelectedItem))
        DocumentoLnSqlParameters.Add(New SqlParameter("@YearDataEmissao1", SqlDbType.Int), CInt(ToolStripComboBoxAno1.SelectedItem))
        DocumentoCbSqlParameters.Add(New SqlParameter("@YearDataEmissao2", SqlDbType.Int), CInt(ToolStripComboBoxAno2.SelectedItem))
        DocumentoLnSqlParameters.Add(New SqlParameter("@YearDataEmissao2", SqlDbType.Int), CInt(ToolStripComboBoxAno2.SelectedItem))

        'Filtro por CodDoc, CodCliente, NomeCliente
        If Not IsNothing(CodDoc) Then

            ' An empty CodDoc is not Nothing, so it still takes this branch. LIKE '%' + '' + '%'
            ' then matches every non-null Codigo, and the client filters below are skipped.
            FiltroSQL = FiltroSQL & " AND Codigo LIKE '%' + @CodDoc + '%' "

            DocumentoCbSqlParameters.Add(New SqlParameter("@CodDoc", SqlDbType.VarChar, 20), CodDoc.Trim())
            DocumentoLnSqlParameters.Add(New SqlParameter("@CodDoc", SqlDbType.VarChar, 20), CodDoc.Trim())

        ElseIf Not IsNothing(CodCliente) Then

            FiltroSQL = FiltroSQL & " AND Cod_Cliente = @CodCliente "

            DocumentoCbSqlParameters.Add(New SqlParameter("@CodCliente", SqlDbType.VarChar, 10), CodCliente.Trim())
            DocumentoLnSqlParameters.Add(New SqlParameter("@CodCliente", SqlDbType.VarChar, 10), CodCliente.Trim())

        ElseIf Not IsNothing(NomeCliente) Then

            FiltroSQL = FiltroSQL & " AND Nome_Cliente LIKE '%' + @NomeCliente + '%' "

            DocumentoCbSqlParameters.Add(New SqlParameter("@NomeCliente", SqlDbType.VarChar, 100), NomeCliente.Trim())
            DocumentoLnSqlParameters.Add(New SqlParameter("@NomeCliente", SqlDbType.VarChar, 100), NomeCliente.Trim())

        End If

        Dim sDocumentoCbSql As String = String.Empty
        Dim sDocumentoLnSql As String = String.Empty

        sDocumentoCbSql &= "SELECT" & vbNewLine
        sDocumentoCbSql &= "    Codigo_Auto" & vbNewLine
        sDocumentoCbSql &= "    , Codigo" & vbNewLine
        sDocumentoCbSql &= "    , Nome_Cliente" & vbNewLine
        ' Style 105 turns the date into dd-mm-yyyy text, which is later parsed back with CDate.
        sDocumentoCbSql &= "    , CONVERT(NVARCHAR(10), DataEmissao, 105) AS DataEmissao" & vbNewLine
        ' The header checksum includes Bloqueia_Exportacoes. It ends up after the "@" in every
        ' child line's last column, so a change to any of these header fields changes that
        ' combined string.
        sDocumentoCbSql &= "    , BINARY_CHECKSUM(Codigo_Auto, Codigo, Nome_Cliente, DataEmissao, Bloqueia_Exportacoes) AS Checksum" & vbNewLine
        sDocumentoCbSql &= "FROM Documento_Cb" & vbNewLine

        sDocumentoCbSql &= "WHERE" & vbNewLine
        sDocumentoCbSql &= "    Tipo_Doc = @TipoDoc" & vbNewLine

        sDocumentoCbSql &= FiltroSQL & vbNewLine

        sDocumentoLnSql &= "SELECT" & vbNewLine
        sDocumentoLnSql &= "    Codigo_Auto" & vbNewLine
        sDocumentoLnSql &= "    , Codigo" & vbNewLine
        sDocumentoLnSql &= "    , Cod_Prod" & vbNewLine
        sDocumentoLnSql &= "    , Descricao" & vbNewLine
        sDocumentoLnSql &= "    , TpProd" & vbNewLine
        sDocumentoLnSql &= "    , Linha" & vbNewLine
        sDocumentoLnSql &= "    , Quantidade" & vbNewLine
        sDocumentoLnSql &= "    , Largura" & vbNewLine
        sDocumentoLnSql &= "    , Altura" & vbNewLine
        sDocumentoLnSql &= "    , VLargura" & vbNewLine
        sDocumentoLnSql &= "    , VAltura" & vbNewLine
        sDocumentoLnSql &= "    , BINARY_CHECKSUM(Codigo_Auto, Codigo, Cod_Prod, Descricao, TpProd, Linha, Quantidade, Largura, Altura, Bloqueia_Exportacoes) AS Checksum" & vbNewLine

        sDocumentoLnSql &= "FROM Documento_Ln" & vbNewLine

        sDocumentoLnSql &= "WHERE" & vbNewLine
        ' The line query opens a subquery at "Codigo IN (" and leaves it open while the EXPORTA or
        ' AGRUPA conditions are appended; it is closed only at the ")" further down. Any new
        ' header condition for lines must be added before that closing parenthesis.
        sDocumentoLnSql &= "    Cod_Prod <> 'REFDOC'" & vbNewLine
        ' AGVENERG lines are kept only when the form's _tpDocDestino is EXP_FAT or EXP_NOT, and
        ' are excluded for every other destination. The DocDestino argument plays no part in this
        ' choice.
        If (_tpDocDestino = TpDocumento.Tipo.EXP_FAT Or _tpDocDestino = TpDocumento.Tipo.EXP_NOT) Then
            sDocumentoLnSql &= "" & vbNewLine
        Else
            sDocumentoLnSql &= "    AND Cod_Prod <> 'AGVENERG'" & vbNewLine
        End If

        sDocumentoLnSql &= "    AND Codigo IN" & vbNewLine
        sDocumentoLnSql &= "        (" & vbNewLine
        sDocumentoLnSql &= "            SELECT" & vbNewLine
        sDocumentoLnSql &= "                Codigo_Auto" & vbNewLine
        sDocumentoLnSql &= "            FROM Documento_Cb" & vbNewLine
        sDocumentoLnSql &= "            WHERE" & vbNewLine
        sDocumentoLnSql &= "                Tipo_Doc = @TipoDoc" & vbNewLine
        sDocumentoLnSql &= FiltroSQL & vbNewLine

        ' In EXPORTA mode, headers must be unblocked, emitted, and not in InvoiceStatus 'A'. Both
        ' queries receive identical conditions, so each line's parent header is also loaded, which
        ' the DataSet relation requires.
        If _tpExportacao = "EXPORTA" Then

            sDocumentoCbSql &= "    AND Bloqueia_Exportacoes = 0" & vbNewLine
            sDocumentoCbSql &= "    AND Emitir = 1" & vbNewLine
            sDocumentoCbSql &= "    AND InvoiceStatus <> 'A'" & vbNewLine

            ' For document types listed in DocumentoCbTable.TipoDocumentosCliente, documents of
            ' clients whose Codigo_Manual belongs to a Tipo_Cliente 4 client are left out.
            If DocumentoCbTable.TipoDocumentosCliente.Contains(CInt(TipoDoc)) Then
                sDocumentoCbSql &= "    AND Cod_Cliente NOT IN" & vbNewLine
                sDocumentoCbSql &= "        (" & vbNewLine
                sDocumentoCbSql &= "            SELECT" & vbNewLine
                sDocumentoCbSql &= "                Codigo_Manual" & vbNewLine
                sDocumentoCbSql &= "            FROM Clientes" & vbNewLine
                sDocumentoCbSql &= "            WHERE" & vbNewLine
                sDocumentoCbSql &= "                Tipo_Cliente = 4" & vbNewLine
                sDocumentoCbSql &= "        )" & vbNewLine
            End If

            sDocumentoLnSql &= "                AND Bloqueia_Exportacoes = 0" & vbNewLine
            sDocumentoLnSql &= "                AND Emitir = 1" & vbNewLine
            sDocumentoLnSql &= "                AND InvoiceStatus <> 'A'" & vbNewLine

            If DocumentoCbTable.TipoDocumentosCliente.Contains(CInt(TipoDoc)) Then
                sDocumentoLnSql &= "                AND Cod_Cliente NOT IN" & vbNewLine
                sDocumentoLnSql &= "                    (" & vbNewLine
                sDocumentoLnSql &= "                        SELECT" & vbNewLine
                sDocumentoLnSql &= "                            Codigo_Manual" & vbNewLine
                sDocumentoLnSql &= "                        FROM Clientes" & vbNewLine
                sDocumentoLnSql &= "                        WHERE" & vbNewLine
                sDocumentoLnSql &= "                            Tipo_Cliente = 4" & vbNewLine
                sDocumentoLnSql &= "                    )" & vbNewLine
            End If

        End If

        ' AGRUPA selects only non-emitted headers. Any other _tpExportacao value adds neither
        ' block, leaving only the type, year and text filters.
        If _tpExportacao = "AGRUPA" Then

            sDocumentoCbSql &= "    AND Emitir = 0" & vbNewLine
            sDocumentoCbSql &= "    AND InvoiceStatus <> 'A'" & vbNewLine

            sDocumentoLnSql &= "                AND Emitir = 0" & vbNewLine
            sDocumentoLnSql &= "                AND InvoiceStatus <> 'A'" & vbNewLine

        End If

        ' Closes the subquery, so the conditions appended from here on apply to the outer
        ' Documento_Ln rows.
        sDocumentoLnSql &= "        )" & vbNewLine

        ' This filters each line on its own Bloqueia_Exportacoes flag, independently of the
        ' header's flag checked inside the subquery.
        sDocumentoLnSql &= "    AND Bloqueia_Exportacoes = 0" & vbNewLine

        ' Newest headers, by Codigo_Auto, come first, and this sets the order of the top-level
        ' nodes.
        sDocumentoCbSql &= "ORDER BY Codigo_Auto DESC"
        sDocumentoLnSql &= "ORDER BY Codigo ASC, LineOrder ASC, Codigo_Auto ASC"

        Dim oDocumentoCbSqlCommand As New SqlCommand(sDocumentoCbSql, oSqlConnection)
        Dim oDocumentoLnSqlCommand As New SqlCommand(sDocumentoLnSql, oSqlConnection)

        ' Each value is copied onto its parameter before the parameter is attached. If attaching
        ' fails, the exception is logged, the command is disposed, and the load is abandoned.
        For Each Item As KeyValuePair(Of SqlParameter, Object) In DocumentoCbSqlParameters

            Dim Key As SqlParameter = Item.Key
            Dim Value As Object = Item.Value

            Key.Value = Value

            Try
                oDocumentoCbSqlCommand.Parameters.Add(Key)
            Catch ex As Exception

                _modelContext.LogException(ex)

                BrirobexComponents.MessageBox.Show("Erro ao Inicializar Parametros de Filtro!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                oDocumentoCbSqlCommand.Dispose()
                oDocumentoCbSqlCommand = Nothing

                Return False

            End Try

        Next

        For Each Item As KeyValuePair(Of SqlParameter, Object) In DocumentoLnSqlParameters

            Dim Key As SqlParameter = Item.Key
            Dim Value As Object = Item.Value

            Key.Value = Value

            Try
                oDocumentoLnSqlCommand.Parameters.Add(Key)
            Catch ex As Exception

                _modelContext.LogException(ex)

                BrirobexComponents.MessageBox.Show("Erro ao Inicializar Parametros de Filtro!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                oDocumentoLnSqlCommand.Dispose()
                oDocumentoLnSqlCommand = Nothing

                Return False

            End Try

        Next

        'Adaptador para a instrução SQL
        Dim Adap As New SqlDataAdapter(oDocumentoCbSqlCommand)
        Dim AdapDet As New SqlDataAdapter(oDocumentoLnSqlCommand)

        ' SqlDataAdapter.Fill opens a closed connection itself and closes it again afterwards.
        ' Headers are loaded first, and the relation that follows needs both tables present.
        Try
            Adap.Fill(oDtSet, "DOCUMENTO_CB")

            AdapDet.Fill(oDtSet, "DOCUMENTO_LN")
        Catch ex As Exception

            _modelContext.LogException(ex)

            BrirobexComponents.MessageBox.Show("Erro ao carregar linhas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False

        End Try

        'Criar a relação de dados do Dataset para criar a TreeView
        odataRelation = oDtSet.Relations.Add("relDocs", oDtSet.Tables("DOCUMENTO_CB").Columns("Codigo_Auto"), oDtSet.Tables("DOCUMENTO_LN").Columns("Codigo"))

        ' The relation was created with its default constraints, so every line's Codigo must match
        ' a loaded header's Codigo_Auto. Each header is validated before its node exists, and the
        ' first bad header or line aborts the load, leaving the nodes already added in the tree.
        For Each DRow As DataRow In oDtSet.Tables("DOCUMENTO_CB").Rows

            If IsDBNull(DRow.Item("Codigo")) Or IsNothing(DRow.Item("Codigo")) Then
                BrirobexComponents.MessageBox.Show("Erro ao obter Código de Documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If DRow.Item("Codigo").ToString().Trim().Length = 0 Then
                BrirobexComponents.MessageBox.Show("Erro ao obter Código de Documento (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If IsDBNull(DRow.Item("Nome_Cliente")) Or IsNothing(DRow.Item("Nome_Cliente")) Then
                BrirobexComponents.MessageBox.Show("Erro ao obter Nome de Entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If DRow.Item("Nome_Cliente").ToString().Trim().Length = 0 Then
                BrirobexComponents.MessageBox.Show("Erro ao obter Nome de Entidade (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            If IsDBNull(DRow.Item("DataEmissao")) Or IsNothing(DRow.Item("DataEmissao")) Then
                BrirobexComponents.MessageBox.Show("Erro ao obter Data de Emissão!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            ' The header checksum is only checked to be numeric and is then kept as text for the
            ' combined string on each line.
            If Not IsNumeric(DRow.Item("Checksum")) Then
                BrirobexComponents.MessageBox.Show("Erro ao obter Checksum de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If

            Dim doc_Codigo As String = DRow.Item("Codigo").ToString().Trim()
            Dim doc_Cliente As String = DRow.Item("Nome_Cliente").ToString().Trim()
            ' CDate parses the dd-mm-yyyy text according to the current culture, and the result is
            ' shown as yyyy-MM-dd. For example, "07-03-2021" becomes "2021-03-07" under a
            ' day-first culture.
            Dim doc_DataEmissao As Date = CDate(DRow.Item("DataEmissao"))
            Dim doc_Checksum As String = DRow.Item("Checksum").ToString().Trim()

            'Criar os Nodes
            Dim DocCB_Node As New WinControls.ListView.TreeListNode(doc_Codigo, 0, 1)

            DocCB_Node.SubItems.Add(doc_Cliente)
            DocCB_Node.SubItems.Add(doc_DataEmissao.ToString("yyyy-MM-dd"))

            ' The header is added before its lines are validated, so a line failure leaves a
            ' header with partial children. It may also be removed again by the exported-only
            ' filter at the end of this loop.
            TreeListView.Nodes.Add(DocCB_Node)

            'Configurar o estilo do item
            If _docCbNodeFont Is Nothing Then _docCbNodeFont = New Font(TreeListView.Font, FontStyle.Bold)
            DocCB_Node.Font = _docCbNodeFont
            DocCB_Node.ForeColor = Color.Black

            ' QuantityDelivered sums the line quantities. AvailableForExportation sums the
            ' already-exported quantities returned per line, which stay zero outside EXPORTA mode.
            Dim docCb_QuantityDelivered As Decimal = Decimal.Zero
            Dim docCb_AvailableForExportation As Decimal = Decimal.Zero

            For Each ChildRow As DataRow In DRow.GetChildRows(odataRelation)

                If Not IsNumeric(ChildRow.Item("Codigo_Auto")) Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter ID de Linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' Codigo_Auto, Linha and Quantidade must be greater than zero. Largura and Altura
                ' must be numeric and may be zero, but not negative.
                If ChildRow.Item("Codigo_Auto") <= 0 Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter ID de Linha de documento (negativo ou zero)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If Not IsNumeric(ChildRow.Item("Linha")) Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Linha de Linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If ChildRow.Item("Linha") <= 0 Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Linha de Linha de documento (negativo ou zero)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If Not IsNumeric(ChildRow.Item("Largura")) Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Largura de Linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If ChildRow.Item("Largura") < 0 Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Largura de Linha de documento (negativo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If Not IsNumeric(ChildRow.Item("Altura")) Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Altura de Linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If ChildRow.Item("Altura") < 0 Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Altura de Linha de documento (negativo)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If Not IsNumeric(ChildRow.Item("Quantidade")) Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Quantidade de Linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If ChildRow.Item("Quantidade") <= 0 Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Quantidade de Linha de documento (negativo ou zero)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If IsDBNull(ChildRow.Item("TpProd")) Or IsNothing(ChildRow.Item("TpProd")) Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Tipo de Produto de Linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If ChildRow.Item("TpProd").ToString().Trim().Length = 0 Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Tipo de Produto de Linha (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If IsDBNull(ChildRow.Item("Descricao")) Or IsNothing(ChildRow.Item("Descricao")) Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Descricao de Linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If ChildRow.Item("Descricao").ToString().Trim().Length = 0 Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Descricao de Linha (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                If Not IsNumeric(ChildRow.Item("Checksum")) Then
                    BrirobexComponents.MessageBox.Show("Erro ao obter Checksum de Linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If

                ' These conversions rely on the checks above. The line checksum is converted with
                ' CInt, while the header checksum stays a string.
                Dim docLine_Id As Long = CLng(ChildRow.Item("Codigo_Auto"))
                Dim docLine_Line As Integer = CInt(ChildRow.Item("Linha"))
                Dim docLine_Width As Decimal = CDec(ChildRow.Item("Largura"))
                Dim docLine_Height As Decimal = CDec(ChildRow.Item("Altura"))
                Dim docLine_Qty As Decimal = CDec(ChildRow.Item("Quantidade"))
                Dim docLine_Type As String = ChildRow.Item("TpProd").ToString().Trim()
                Dim docLine_Desc As String = ChildRow.Item("Descricao").ToString().Trim()
                Dim docLine_Checksum As Integer = CInt(ChildRow.Item("Checksum"))

                ' The exported quantity is zero unless in EXPORTA mode. A negative value from
                ' GetLineExportExportedQuantity aborts the whole load.
                Dim docCb_LineQty As Decimal = Decimal.Zero
                If _tpExportacao = "EXPORTA" Then

                    ' Inside this block the mode is always EXPORTA, so the value always comes from
                    ' GetLineExportExportedQuantity, using this line's id plus the source and
                    ' destination type numbers.
                    docCb_LineQty = If(_tpExportacao = "EXPORTA", GetLineExportExportedQuantity(docLine_Id, CInt(TipoDoc), CInt(DocDestino)), Decimal.Zero)
                    If docCb_LineQty < Decimal.Zero Then

                        BrirobexComponents.MessageBox.Show("Erro: Quantidade de Linha de documento Inválida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False

                    End If

                End If

                'Adicionar Linhas ao Documento
                docCb_QuantityDelivered = docCb_QuantityDelivered + docLine_Qty
                ' Per-line quantities feed the header totals used for the header colour and the
                ' exported-only filter below.
                docCb_AvailableForExportation = docCb_AvailableForExportation + docCb_LineQty

                'Adicionar o nodo relativo ao Objeto de Destino
                Dim DocLN_Node As New WinControls.ListView.TreeListNode(docLine_Line.ToString(), 0, 1)
                DocLN_Node.SubItems.Add(docLine_Type & " - " & docLine_Desc)
                DocLN_Node.SubItems.Add(" ")

                If docCb_LineQty = Decimal.Zero Then
                    DocLN_Node.SubItems.Add(docLine_Qty.ToString())
                Else
                    ' This shows the remaining quantity with the original in brackets. For
                    ' example, quantity 10 with 4 exported gives "6 (10)", and with 12 exported
                    ' gives "-2 (10)".
                    DocLN_Node.SubItems.Add(Decimal.Subtract(docLine_Qty, docCb_LineQty).ToString() & " (" & docLine_Qty.ToString() & ")")
                End If

                DocLN_Node.SubItems.Add(docLine_Width.ToString())
                DocLN_Node.SubItems.Add(docLine_Height.ToString())
                DocLN_Node.SubItems.Add(docLine_Id.ToString())
                ' Remaining quantity as plain text; it equals the full quantity when nothing has
                ' been exported.
                DocLN_Node.SubItems.Add(Decimal.Subtract(docLine_Qty, docCb_LineQty).ToString())
                ' Line checksum, "@", header checksum, for example "12345@-678". It changes if
                ' either the line or its header changes in any checksummed column.
                DocLN_Node.SubItems.Add(docLine_Checksum.ToString() & "@" & doc_Checksum)

                DocCB_Node.Nodes.Add(DocLN_Node)

                'Mudar o estilo de Letra
                If _docLnNodeFont Is Nothing Then _docLnNodeFont = New Font(TreeListView.Font, FontStyle.Regular)
                DocLN_Node.Font = _docLnNodeFont

                'Mudar a cor de Letra
                If docCb_LineQty = Decimal.Zero Then
                    DocLN_Node.ForeColor = Color.Black
                Else

                    If Decimal.Subtract(docLine_Qty, docCb_LineQty) > Decimal.Zero Then
                        DocLN_Node.ForeColor = Color.Blue
                    ElseIf Decimal.Subtract(docLine_Qty, docCb_LineQty) < Decimal.Zero Then
                        DocLN_Node.ForeColor = Color.Red
                    Else
                        DocLN_Node.ForeColor = Color.LightGray
                    End If

                End If

            Next

            'Mudar a cor de Letra
            If docCb_AvailableForExportation <> Decimal.Zero Then

                ' The header colour uses totals, so lines can offset each other. For example,
                ' lines of 10 and 5 with 4 and 5 exported give 15 - 9 = 6, which is Blue; one
                ' over-exported line can mask another that still has quantity left.
                If Decimal.Subtract(docCb_QuantityDelivered, docCb_AvailableForExportation) > Decimal.Zero Then
                    DocCB_Node.ForeColor = Color.Blue
                ElseIf Decimal.Subtract(docCb_QuantityDelivered, docCb_AvailableForExportation) < Decimal.Zero Then
                    DocCB_Node.ForeColor = Color.Red
                Else
                    DocCB_Node.ForeColor = Color.LightGray
                End If

            End If

            'Se Only Not Exported Then Remove
            If ToolStripComboBoxExportados.SelectedIndex = 0 Then
                ' With index 0 selected, a header whose totals are equal is dropped. Outside
                ' EXPORTA the exported total is zero and every line quantity is positive, so only
                ' a header with no lines (0 - 0 = 0) is removed.
                If Decimal.Subtract(docCb_QuantityDelivered, docCb_AvailableForExportation) = Decimal.Zero Then
                    DocCB_Node.Remove()
                End If
            End If

        Next

        Finally
            ' Runs on every exit from the Try, including each early Return, so the control is
            ' never left suspended.
            TreeListView.ResumeLayout()
            TreeListView.EndUpdate()
        End Try
        ' Reached only when the load completes without an early Return.
        TreeListView.Scrollable = True

        ' True also when no header matched the filters, which leaves the tree empty.
        Return True

    End Function

End Class
