' Rebuilds AdvTree1 from the current document's lines. It first loads the lines, their surcharge
' rows and three work tables from SQL Server into one DataSet and links them to the lines with
' DataRelations, and only then clears the tree and adds one root node per line. Each line node is
' coloured by its grouped or single external code and gets an icon chosen by TpProd and by whether
' its DocumentoLnTable has a DXF. For VD and VT lines the works are split under 1º, 2º and 3º
' vidro nodes, with box nodes beside them; other lines list their works flat. The field mostra and
' the local Node1 pointer carry state between these stages, so the vidro sections must run in the
' order 1º, 2º, 3º.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports BrirobexSolution.Licensing
Imports Brirobex.Model

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form


#Region "Rotinas de Treeview e de Obra"
    ''' <summary>
    ''' Fills the tree for the document whose code is in CodigoTextBox2. Any exception in loading or
    ''' building ends the method through the outer Catch. The return value is always 0, so callers
    ''' cannot learn from it whether the fill worked.
    ''' </summary>
    Private Function Actualiza_Linhas()
        Dim down As Integer = 0
        ' These settings are applied again on every call, so the tree ends up multi-select and
        ' without drag and drop even if other code changed these properties between refreshes.
        AdvTree1.MultiSelect = True
        AdvTree1.DragDropEnabled = False

        'Cria os estilos para linhas, vidros, agravamentos, adicionais e trabalhos.
        Dim LinhaStyle As ElementStyle = New ElementStyle
        ' These five styles are added to AdvTree1.Styles only once. The nodes below use these
        ' local instances directly, not a lookup by name.
        LinhaStyle.TextColor = Color.Black
        ' The line style uses the tree's own font family at 8.5 points, and the four child styles
        ' below use 8 points, so lines stand out slightly from their children.
        LinhaStyle.Font = New System.Drawing.Font(AdvTree1.Font.FontFamily, 8.5)
        LinhaStyle.Name = "LinhaStyle"
        ' The style names matter: AddStyleOnce compares by Name, so giving two styles the same
        ' name would leave only the first one registered.
        AddStyleOnce(LinhaStyle)

        Dim VidrosStyle As ElementStyle = New ElementStyle
        VidrosStyle.TextColor = Color.DarkGreen
        VidrosStyle.Font = New System.Drawing.Font(AdvTree1.Font.FontFamily, 8)
        VidrosStyle.Name = "VidrosStyle"
        AddStyleOnce(VidrosStyle)

        Dim AgravaStyle As ElementStyle = New ElementStyle
        AgravaStyle.TextColor = Color.Red
        AgravaStyle.Font = New System.Drawing.Font(AdvTree1.Font.FontFamily, 8)
        AgravaStyle.Name = "AgravaStyle"
        AddStyleOnce(AgravaStyle)

        Dim AdicionaisStyle As ElementStyle = New ElementStyle
        AdicionaisStyle.TextColor = Color.Navy
        AdicionaisStyle.Font = New System.Drawing.Font(AdvTree1.Font.FontFamily, 8)
        AdicionaisStyle.Name = "AdicionaisStyle"
        AddStyleOnce(AdicionaisStyle)

        Dim TrabalhosStyle As ElementStyle = New ElementStyle
        TrabalhosStyle.TextColor = Color.Black
        TrabalhosStyle.Font = New System.Drawing.Font(AdvTree1.Font.FontFamily, 8)
        TrabalhosStyle.Name = "TrabalhosStyle"
        AddStyleOnce(TrabalhosStyle)


        'Apaga e preenche a tree view com todas as linhas
        Dim Codigo As String = CodigoTextBox2.Text
        ' Cod is the value used to select DOCUMENTO_LN and AGRAVAMENTOS_LINHA rows, while the
        ' three work queries are filtered with the raw Codigo from CodigoTextBox2. The two values
        ' therefore feed different queries and must both stay in step with the same document.
        Dim Cod As String = GetCodigoAutoDocumento(Codigo)
        ' The derived code is shown back in CodigoTextBox1 before any query runs, so it is updated
        ' even when loading later fails.
        CodigoTextBox1.Text = Cod
        Try
            Dim connectionString As String = My.Settings.BrirobexConnectionString
            Dim connection As SqlConnection = New SqlConnection(connectionString)
            ' Lines are ordered by LineOrder and then by codigo_auto. This order is the order of
            ' the root nodes in the tree, and it is also the order the group colouring below walks
            ' through.
            Dim DataAdapter3 As New SqlDataAdapter("SELECT * FROM dbo.DOCUMENTO_LN where Codigo = @Cod order by LineOrder, codigo_auto", connection)
            ' If(Cod, String.Empty) turns a Nothing code into an empty string, so the parameter
            ' always carries a value.
            DataAdapter3.SelectCommand.Parameters.AddWithValue("@Cod", If(Cod, String.Empty))
            ' Surcharges are taken for every line of the document, except rows whose Descricao
            ' equals a product code in PRODUTOS, which are left out of the tree.
            Dim DataAdapterAgr As New SqlDataAdapter("SELECT * FROM AGRAVAMENTOS_LINHA WHERE CODIGO IN (SELECT CODIGO_AUTO FROM DOCUMENTO_LN WHERE CODIGO = @Cod) AND (Descricao NOT IN (SELECT DISTINCT TOP (100) PERCENT Codigo FROM PRODUTOS ORDER BY Codigo))", connection)
            DataAdapterAgr.SelectCommand.Parameters.AddWithValue("@Cod", If(Cod, String.Empty))
            Dim consulta_vd As String = String.Empty
            Dim consulta_vt As String = String.Empty
            Dim consulta_vc As String = String.Empty
            Dim DataAdapterWorksVd As SqlDataAdapter
            Dim DataAdapterWorksVt As SqlDataAdapter
            Dim DataAdapterWorksVc As SqlDataAdapter
            Dim ds As DataSet
            Dim relWorks As DataRelation
            Dim relWorks2 As DataRelation
            Dim relWorks3 As DataRelation
            Dim relAgravamentos As DataRelation

            ' lblTipoDoc's text only decides which price table the work queries filter by. The
            ' listed values use the client's own table, and every other value uses the first ID
            ' returned from TBPRECOS_CB.
            Select Case lblTipoDoc.Text
                Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "15", "19", "45"

                    ' Each work query joins a document work table to NEW_TRANSFORM_CB to get the
                    ' work's Descricao. It keeps rows whose header in DOCUMENTO_WORK_CB has
                    ' CodDocumento = @Codigo and whose price table is the client's Tb_Precos,
                    ' looked up by Codigo_Manual. Both subqueries are scalar, so if either one
                    ' returns more than one row, SQL Server raises an error, Fill throws and the
                    ' outer Catch is reached.
                    consulta_vd = "SELECT dbo.DOCUMENTO_WORK_LN.CodAuto, dbo.DOCUMENTO_WORK_LN.Codwork, dbo.DOCUMENTO_WORK_LN.Quantidade, dbo.DOCUMENTO_WORK_LN.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN.Valor, dbo.DOCUMENTO_WORK_LN.Preco, dbo.NEW_TRANSFORM_CB.Descricao, dbo.DOCUMENTO_WORK_LN.Cod_Lote, dbo.NEW_TRANSFORM_CB.ID_TB_Precos FROM dbo.DOCUMENTO_WORK_LN INNER JOIN dbo.NEW_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN.Codwork = dbo.NEW_TRANSFORM_CB.Codigo WHERE (dbo.DOCUMENTO_WORK_LN.CodigoCB = (SELECT Codigo FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE (CodDocumento = @Codigo))) AND (dbo.NEW_TRANSFORM_CB.ID_TB_Precos = (SELECT Tb_Precos FROM dbo.CLIENTES WHERE (Codigo_Manual = @CodCliente)))"
                    consulta_vt = "SELECT dbo.DOCUMENTO_WORK_LN_2.CodAuto, dbo.DOCUMENTO_WORK_LN_2.Codwork, dbo.DOCUMENTO_WORK_LN_2.Quantidade, dbo.DOCUMENTO_WORK_LN_2.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_2.Valor, dbo.DOCUMENTO_WORK_LN_2.Preco, dbo.NEW_TRANSFORM_CB.Descricao, dbo.DOCUMENTO_WORK_LN_2.Cod_Lote, dbo.NEW_TRANSFORM_CB.ID_TB_Precos FROM dbo.DOCUMENTO_WORK_LN_2 INNER JOIN dbo.NEW_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_2.Codwork = dbo.NEW_TRANSFORM_CB.Codigo WHERE (dbo.DOCUMENTO_WORK_LN_2.CodigoCB = (SELECT Codigo FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE (CodDocumento = @Codigo))) AND (dbo.NEW_TRANSFORM_CB.ID_TB_Precos = (SELECT Tb_Precos FROM dbo.CLIENTES WHERE (Codigo_Manual = @CodCliente)))"
                    consulta_vc = "SELECT dbo.DOCUMENTO_WORK_LN_3.CodAuto, dbo.DOCUMENTO_WORK_LN_3.Codwork, dbo.DOCUMENTO_WORK_LN_3.Quantidade, dbo.DOCUMENTO_WORK_LN_3.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_3.Valor, dbo.DOCUMENTO_WORK_LN_3.Preco, dbo.NEW_TRANSFORM_CB.Descricao, dbo.DOCUMENTO_WORK_LN_3.Cod_Lote, dbo.NEW_TRANSFORM_CB.ID_TB_Precos FROM dbo.DOCUMENTO_WORK_LN_3 INNER JOIN dbo.NEW_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_3.Codwork = dbo.NEW_TRANSFORM_CB.Codigo WHERE (dbo.DOCUMENTO_WORK_LN_3.CodigoCB = (SELECT Codigo FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE (CodDocumento = @Codigo))) AND (dbo.NEW_TRANSFORM_CB.ID_TB_Precos = (SELECT Tb_Precos FROM dbo.CLIENTES WHERE (Codigo_Manual = @CodCliente)))"

                Case Else

                    ' The Case Else queries select the same columns as the listed cases, so the
                    ' relations and cell code below work with either set of queries.
                    consulta_vd = "SELECT dbo.DOCUMENTO_WORK_LN.CodAuto, dbo.DOCUMENTO_WORK_LN.Codwork, dbo.DOCUMENTO_WORK_LN.Quantidade, dbo.DOCUMENTO_WORK_LN.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN.Valor, dbo.DOCUMENTO_WORK_LN.Preco, dbo.NEW_TRANSFORM_CB.Descricao, dbo.DOCUMENTO_WORK_LN.Cod_Lote, dbo.NEW_TRANSFORM_CB.ID_TB_Precos FROM dbo.DOCUMENTO_WORK_LN INNER JOIN dbo.NEW_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN.Codwork = dbo.NEW_TRANSFORM_CB.Codigo WHERE (dbo.DOCUMENTO_WORK_LN.CodigoCB = (SELECT Codigo FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE (CodDocumento = @Codigo))) AND (dbo.NEW_TRANSFORM_CB.ID_TB_Precos = (select top 1 ID from TBPRECOS_CB))"
                    consulta_vt = "SELECT dbo.DOCUMENTO_WORK_LN_2.CodAuto, dbo.DOCUMENTO_WORK_LN_2.Codwork, dbo.DOCUMENTO_WORK_LN_2.Quantidade, dbo.DOCUMENTO_WORK_LN_2.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_2.Valor, dbo.DOCUMENTO_WORK_LN_2.Preco, dbo.NEW_TRANSFORM_CB.Descricao, dbo.DOCUMENTO_WORK_LN_2.Cod_Lote, dbo.NEW_TRANSFORM_CB.ID_TB_Precos FROM dbo.DOCUMENTO_WORK_LN_2 INNER JOIN dbo.NEW_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_2.Codwork = dbo.NEW_TRANSFORM_CB.Codigo WHERE (dbo.DOCUMENTO_WORK_LN_2.CodigoCB = (SELECT Codigo FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE (CodDocumento = @Codigo))) AND (dbo.NEW_TRANSFORM_CB.ID_TB_Precos = (select top 1 ID from TBPRECOS_CB))"
                    consulta_vc = "SELECT dbo.DOCUMENTO_WORK_LN_3.CodAuto, dbo.DOCUMENTO_WORK_LN_3.Codwork, dbo.DOCUMENTO_WORK_LN_3.Quantidade, dbo.DOCUMENTO_WORK_LN_3.CodLinhaDocumento, dbo.DOCUMENTO_WORK_LN_3.Valor, dbo.DOCUMENTO_WORK_LN_3.Preco, dbo.NEW_TRANSFORM_CB.Descricao, dbo.DOCUMENTO_WORK_LN_3.Cod_Lote, dbo.NEW_TRANSFORM_CB.ID_TB_Precos FROM dbo.DOCUMENTO_WORK_LN_3 INNER JOIN dbo.NEW_TRANSFORM_CB ON dbo.DOCUMENTO_WORK_LN_3.Codwork = dbo.NEW_TRANSFORM_CB.Codigo WHERE (dbo.DOCUMENTO_WORK_LN_3.CodigoCB = (SELECT Codigo FROM dbo.DOCUMENTO_WORK_CB AS DOCUMENTO_WORK_CB_1 WHERE (CodDocumento = @Codigo))) AND (dbo.NEW_TRANSFORM_CB.ID_TB_Precos = (select top 1 ID from TBPRECOS_CB))"

            End Select

            ' Each adapter gets its own parameter objects, because a SqlParameter can belong to
            ' only one command's collection at a time.
            DataAdapterWorksVd = New SqlDataAdapter(consulta_vd, connection)
            DataAdapterWorksVd.SelectCommand.Parameters.AddWithValue("@Codigo", If(Codigo, String.Empty))
            ' @CodCliente is only referenced by the queries built for the listed document types.
            ' The Case Else queries ignore it.
            DataAdapterWorksVd.SelectCommand.Parameters.AddWithValue("@CodCliente", If(Cod_ClienteTextBox.Text, String.Empty))
            DataAdapterWorksVt = New SqlDataAdapter(consulta_vt, connection)
            DataAdapterWorksVt.SelectCommand.Parameters.AddWithValue("@Codigo", If(Codigo, String.Empty))
            DataAdapterWorksVt.SelectCommand.Parameters.AddWithValue("@CodCliente", If(Cod_ClienteTextBox.Text, String.Empty))
            DataAdapterWorksVc = New SqlDataAdapter(consulta_vc, connection)
            DataAdapterWorksVc.SelectCommand.Parameters.AddWithValue("@Codigo", If(Codigo, String.Empty))
            DataAdapterWorksVc.SelectCommand.Parameters.AddWithValue("@CodCliente", If(Cod_ClienteTextBox.Text, String.Empty))

            ' Nothing below touches AdvTree1 until every Fill and relation has succeeded. As a
            ' result, a query or constraint failure leaves the previous tree on screen rather than
            ' an empty one.
            ds = New DataSet()

            ' The table names given to Fill are the names the relations and the GetChildRows calls
            ' look up. Renaming one here requires the same change at those places.
            DataAdapter3.Fill(ds, "DOCUMENTO_LN")
            DataAdapterAgr.Fill(ds, "AGRAVAMENTOS_LINHA")
            DataAdapterWorksVd.Fill(ds, "DOCUMENTO_WORK_LN")
            DataAdapterWorksVt.Fill(ds, "DOCUMENTO_WORK_LN_2")
            DataAdapterWorksVc.Fill(ds, "DOCUMENTO_WORK_LN_3")
            ' Relations.Add creates constraints by default: a unique key on
            ' DOCUMENTO_LN.Codigo_Auto and a foreign key on the child column. A duplicate line
            ' key, or a work or surcharge row that points to no loaded line, makes Add throw
            ' before the tree is cleared.
            relWorks = ds.Relations.Add("relWorks", ds.Tables("DOCUMENTO_LN").Columns("Codigo_Auto"), ds.Tables("DOCUMENTO_WORK_LN").Columns("CodLinhaDocumento"))
            relWorks2 = ds.Relations.Add("relWorks2", ds.Tables("DOCUMENTO_LN").Columns("Codigo_Auto"), ds.Tables("DOCUMENTO_WORK_LN_2").Columns("CodLinhaDocumento"))
            relWorks3 = ds.Relations.Add("relWorks3", ds.Tables("DOCUMENTO_LN").Columns("Codigo_Auto"), ds.Tables("DOCUMENTO_WORK_LN_3").Columns("CodLinhaDocumento"))
            ' Surcharges link through AGRAVAMENTOS_LINHA.Codigo, which the SQL above filters to
            ' the Codigo_Auto values of this document's lines.
            relAgravamentos = ds.Relations.Add("relAgravamentos", ds.Tables("DOCUMENTO_LN").Columns("Codigo_Auto"), ds.Tables("AGRAVAMENTOS_LINHA").Columns("Codigo"))

            AdvTree1.Nodes.Clear()

            ' BeginUpdate stops the tree from repainting for every added node. The matching
            ' EndUpdate is in the Finally block, so it still runs when building a line throws.
            AdvTree1.BeginUpdate()
            Try

            ' groupId and alternateColor live outside the line loop, so the colour of a grouped
            ' line depends on the grouped lines before it in query order.
            Dim groupId As Integer = 0
            Dim alternateColor As Short = 0
            For Each Row As DataRow In ds.Tables("DOCUMENTO_LN").Rows

                ' These per-line values are reset on every iteration, so nothing about external
                ' codes or DXF carries over from the previous line.
                Dim codigoExternoClienteCbId As Long = 0
                Dim groupedExternalCodeHeaderId As Integer = 0

                Dim codigoExternoClienteCb As CodigosExternosClienteCbTable = Nothing
                Dim groupedExternalCodeHeader As GroupedExternalCodeHeaderTable = Nothing

                Dim hasExtCode As Boolean = False
                Dim isGroupExtCode As Boolean = False

                Try
                    ' A DBNull or non-numeric value makes CLng throw, and the catch maps that to
                    ' -1. A missing column also lands in the catch. Either way the lookup below is
                    ' skipped.
                    codigoExternoClienteCbId = CLng(Row("CodigoExternoClienteCbId"))
                Catch ex As Exception
                    codigoExternoClienteCbId = -1
                End Try

                If (codigoExternoClienteCbId > 0) Then
                    ' The object is only kept if Refresh succeeds. When Refresh returns False,
                    ' hasExtCode stays False and the line gets no Beige colour.
                    codigoExternoClienteCb = New CodigosExternosClienteCbTable(_modelContext, codigoExternoClienteCbId, Nothing)
                    If Not codigoExternoClienteCb.Refresh() Then
                        codigoExternoClienteCb = Nothing 'In case of error do not procede with last object
                    End If
                End If
                If Not (IsNothing(codigoExternoClienteCb)) Then
                    hasExtCode = True
                End If

                Try
                    ' The same pattern as the external code: a value that cannot be converted
                    ' becomes -1, and only a positive id that Refresh can load marks the line as
                    ' part of a group.
                    groupedExternalCodeHeaderId = CInt(Row("GroupedExternalCodeHeaderId"))
                Catch ex As Exception
                    groupedExternalCodeHeaderId = -1
                End Try

                If (groupedExternalCodeHeaderId > 0) Then
                    groupedExternalCodeHeader = New GroupedExternalCodeHeaderTable(_modelContext, groupedExternalCodeHeaderId, Nothing)
                    If Not groupedExternalCodeHeader.Refresh() Then
                        groupedExternalCodeHeader = Nothing 'In case of error do not procede with last object
                    End If
                End If

                If Not (IsNothing(groupedExternalCodeHeader)) Then
                    isGroupExtCode = True
                End If

                Dim docuLnId As Long = 0
                Dim docuLn As DocumentoLnTable = Nothing
                Dim hasDxf As Boolean = False

                Try
                    ' Codigo_Auto is loaded as a DocumentoLnTable only to ask HasDXF. That answer
                    ' chooses the DXF or plain icon for VS, VD and VT lines.
                    docuLnId = CLng(Row("Codigo_Auto"))
                Catch ex As Exception
                    docuLnId = -1
                End Try

                If (docuLnId > 0) Then
                    docuLn = New DocumentoLnTable(_modelContext, docuLnId, Nothing)
                    If Not docuLn.Refresh() Then
                        docuLn = Nothing 'In case of error do not procede with last object
                    End If
                End If

                If (Not IsNothing(docuLn)) Then
                    If (docuLn.HasDXF()) Then
                        hasDxf = True
                    End If
                End If

                'Adiciona primeiro apenas as linhas, deixando os subitems para agravamentos, vidros, etc..

                Dim Node1 As Node = New Node(Row("Linha").ToString, LinhaStyle)
                ' This starts as the line node and is set to it again when the 1º pane header is
                ' built, so the 2º and 3º pane nodes are always added under the line.
                Dim CodigoAutoLinhaVDAtualNode As Node = Node1

                ' mostra is cleared before the 1º vidro works are read. The first work row of a VD
                ' or VT line then builds the 1º header, and later rows only add work nodes.
                mostra = False
                ' The line's cells are laid out by column index. Child nodes below add blank cells
                ' so that their values fall under Preco_M2, Preco_Unit, Preco_Total and Cod_Lote
                ' in the same columns.
                Node1.Cells.Add(New Cell(Row("TpProd").ToString + " - " + Row("Descricao").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(Row("Quantidade").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(Row("Largura").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(Row("Altura").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(Row("Area").ToString, LinhaStyle))
                ' The money columns are the raw field text prefixed with SimbMoeda and a space. No
                ' number formatting is applied here.
                Node1.Cells.Add(New Cell(SimbMoeda & " " & Row("PrecoBase").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(SimbMoeda & " " & Row("Preco_M2").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(SimbMoeda & " " & Row("Preco_Unit").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(SimbMoeda & " " & Row("Descontos").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(SimbMoeda & " " & Row("Preco_Total").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(Row("Codigo_Auto").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(Row("Cod_Prod").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(Row("Cod_Lote").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(Row("CodigoExternoClienteCbCode").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(Row("GroupedExternalCodeHeaderCode").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(Row("GroupedExternalCodeHeaderQuantity").ToString, LinhaStyle))
                Node1.Cells.Add(New Cell(Row("Instalacao").ToString, LinhaStyle))


                ' The node goes into the tree before its children are built. Later Nodes.Add calls
                ' on Node1 or its descendants therefore appear directly in the visible tree.
                AdvTree1.Nodes.Add(Node1)
                'Apply alternated groups color
                If (isGroupExtCode) Then
                    ' groupId 0 means no grouped line has been seen yet. Valid group ids are
                    ' positive, so the first grouped line always starts on colour 0.
                    If (groupId = 0) Then
                        groupId = groupedExternalCodeHeaderId
                        alternateColor = 0 'Force alternted color starting on 0
                    End If
                    ' The colour flips only when the group id differs from the previous grouped
                    ' line. For group ids 7, 7, 9, 9, 7 the colours run PowderBlue, PowderBlue,
                    ' PaleGreen, PaleGreen, PowderBlue. Ungrouped lines in between do not reset
                    ' groupId.
                    If (Not groupId = groupedExternalCodeHeaderId) Then
                        'New Grup of produtcs, change alternated color
                        If (alternateColor = 0) Then
                            alternateColor = 1
                        Else
                            alternateColor = 0
                        End If
                    End If
                    If (alternateColor = 0) Then
                        Node1.Style = New ElementStyle(Color.Black, Color.PowderBlue)
                    Else
                        Node1.Style = New ElementStyle(Color.Black, Color.PaleGreen)
                    End If
                    groupId = groupedExternalCodeHeaderId
                Else
                    ' A line with a loaded external code but no loaded group gets Beige. Group
                    ' colouring takes priority when both are present.
                    If (hasExtCode) Then
                        Node1.Style = New ElementStyle(Color.Black, Color.Beige)
                    End If
                End If

                ' Only VS, VD, VT and PC lines get an icon. Every other TpProd is shown without
                ' one.
                Select Case Row("TpProd").ToString

                    Case "VS"
                        If (hasDxf) Then
                            Node1.Image = My.Resources.VSimplesDxf1 'adding image to this item 
                        Else
                            Node1.Image = My.Resources.VSimples1 'adding image to this item   
                        End If

                    Case "VD"
                        If (hasDxf) Then
                            Node1.Image = My.Resources.VDuploDxf1
                        Else
                            Node1.Image = My.Resources.VDuplo1   'adding image to this item
                        End If

                    Case "VT"
                        If (hasDxf) Then
                            Node1.Image = My.Resources.VTriploDxf1
                        Else
                            Node1.Image = My.Resources.VTriplo1   'adding image to this item
                        End If


                    Case "PC"
                        Node1.Image = My.Resources.exec1

                End Select

                Dim rowsAgrs() As DataRow
                Dim rowAgr As DataRow
                Dim i As Integer
                Dim AgrNode1 As Node

                ' Surcharge rows are added first, so they appear directly under the line, above
                ' any work or vidro nodes.
                rowsAgrs = Row.GetChildRows(relAgravamentos)

                For i = 0 To rowsAgrs.Length - 1

                    rowAgr = rowsAgrs(i)
                    ' A surcharge node has "»" as its text, the description in the description
                    ' column, Metodo in the quantity column, and Valor in the PrecoBase column
                    ' after three blank cells.
                    AgrNode1 = New Node("»", AgravaStyle)
                    AgrNode1.Cells.Add(New Cell("    " & rowAgr("Descricao").ToString, AgravaStyle))
                    AgrNode1.Cells.Add(New Cell(rowAgr("Metodo").ToString))
                    AgrNode1.Cells.Add(New Cell(" "))
                    AgrNode1.Cells.Add(New Cell(" "))
                    AgrNode1.Cells.Add(New Cell(" "))
                    ' Here commas in Valor are turned into dots. The work rows below do the
                    ' opposite, turning dots into commas.
                    AgrNode1.Cells.Add(New Cell(SimbMoeda & " " & rowAgr("Valor").ToString.Replace(",", "."), AgravaStyle))

                    Node1.Nodes.Add(AgrNode1)
                Next

                'Preenche os vidros nas linhas
                Dim rows() As DataRow = Row.GetChildRows(relWorks)
                ' relWorks returns the DOCUMENTO_WORK_LN rows whose CodLinhaDocumento equals this
                ' line's Codigo_Auto. If there are none, a VD or VT line gets no 1º vidro node at
                ' all.
                For Each rowwork As DataRow In rows

                    ' Only VD and VT lines nest their works under a 1º vidro node. VS, PC and
                    ' every other type list each work row directly under the line, as built in the
                    ' Else branch.
                    If Row("TpProd").ToString = "VD" Or Row("TpProd").ToString = "VT" Then
                        'vai mostar o 1ºvidro
                        If Not mostra Then

                            Dim vidro1Node As Node = New Node("1º", VidrosStyle)
                            ' Valor1 written exactly as "0,000" selects VidrosStyle. Any other
                            ' text, including "0" or an empty value, selects AdicionaisStyle for
                            ' the product code and value cells.
                            If Row("Valor1").ToString = "0,000" Then
                                ' The header's description cell is the product code returned by
                                ' GetCodProdutoVSLinha for this line's Codigo_Auto, not a field of
                                ' the line row.
                                vidro1Node.Cells.Add(New Cell(GetCodProdutoVSLinha(Row("Codigo_Auto").ToString), VidrosStyle))
                            Else
                                vidro1Node.Cells.Add(New Cell(GetCodProdutoVSLinha(Row("Codigo_Auto").ToString), AdicionaisStyle))
                            End If

                            vidro1Node.Cells.Add(New Cell(" "))
                            vidro1Node.Cells.Add(New Cell(" "))
                            vidro1Node.Cells.Add(New Cell(" "))
                            vidro1Node.Cells.Add(New Cell(" "))

                            If Row("Valor1").ToString = "0,000" Then
                                ' Valor1 lands in the PrecoBase column, after four blank cells.
                                vidro1Node.Cells.Add(New Cell(SimbMoeda & " " & Row("Valor1").ToString, VidrosStyle))
                            Else
                                vidro1Node.Cells.Add(New Cell(SimbMoeda & " " & Row("Valor1").ToString, AdicionaisStyle))
                            End If
                            mostra = True

                            'Cia node do vidro 1 e cx duplo/polido
                            Dim caixadplNode As Node = New Node()
                            ' The CaixaDP node has no text of its own. CaixaDP goes in the
                            ' description column, and ValorCXDP in the PrecoBase column.
                            If Row("ValorCXDP").ToString = "0,000" Then
                                caixadplNode.Cells.Add(New Cell(Row("CaixaDP").ToString, VidrosStyle))
                            Else
                                caixadplNode.Cells.Add(New Cell(Row("CaixaDP").ToString, AdicionaisStyle))
                            End If

                            caixadplNode.Cells.Add(New Cell(" "))
                            caixadplNode.Cells.Add(New Cell(" "))
                            caixadplNode.Cells.Add(New Cell(" "))
                            caixadplNode.Cells.Add(New Cell(" "))
                            caixadplNode.Cells.Add(New Cell(SimbMoeda & " " & Row("ValorCXDP").ToString))

                            'Adiciona o detalhe de peça com caixa
                            Dim rowsvdCXPCsNode As Node = New Node
                            ' The first work row's Descricao is indented with four spaces. The row
                            ' lines up with the line's columns: Quantidade, four blanks, Preco,
                            ' per-unit value, a blank, Valor, two blanks, and then Cod_Lote under
                            ' the line's Cod_Lote.
                            rowsvdCXPCsNode.Cells.Add(New Cell("    " & rowwork("Descricao").ToString, TrabalhosStyle))
                            rowsvdCXPCsNode.Cells.Add(New Cell(rowwork("Quantidade").ToString, TrabalhosStyle))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))

                            rowsvdCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Preco").ToString, TrabalhosStyle))
                            'Calculo do Preço/m2             
                            rowsvdCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & Math.Round(CDbl(rowwork("Valor").ToString.Replace(",", ".")) / CDbl(Row("Quantidade").ToString.Replace(",", ".")), 3, MidpointRounding.AwayFromZero).ToString.Replace(".", ","), TrabalhosStyle))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Valor").ToString.Replace(".", ","), TrabalhosStyle))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(rowwork("Cod_Lote").ToString, TrabalhosStyle))

                            ' The order under the line is: surcharges, then the 1º vidro node
                            ' holding this first work row, then the CaixaDP node beside it.
                            Node1.Nodes.Add(vidro1Node) ' adiciona node do vidro 1
                            vidro1Node.Style = VidrosStyle

                            'agora adiciona no node do vidro node das cc e caixas
                            vidro1Node.Nodes.Add(rowsvdCXPCsNode)
                            Node1.Nodes.Add(caixadplNode) 'adiciona a caixa dupla
                            If Row("ValorCXDP").ToString = "0,000" Then
                                caixadplNode.Style = VidrosStyle
                            Else
                                caixadplNode.Style = AdicionaisStyle
                            End If

                            CodigoAutoLinhaVDAtualNode = Node1
                            ' Node1 now points at the 1º vidro node. Later rows of this loop take
                            ' the Else branch and attach their work nodes under it.
                            Node1 = vidro1Node

                        Else

                            ' A work row after the first one of a VD or VT line. It is added under
                            ' Node1, which at this point is the 1º vidro node.
                            Dim rowsvdCXPCsNode As Node = New Node

                            rowsvdCXPCsNode.Cells.Add(New Cell("    " & rowwork("Descricao").ToString, TrabalhosStyle))
                            rowsvdCXPCsNode.Cells.Add(New Cell(rowwork("Quantidade").ToString, TrabalhosStyle))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Preco").ToString, TrabalhosStyle))
                            'Calculo do Preço/m2             
                            rowsvdCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & Math.Round(CDbl(rowwork("Valor").ToString.Replace(",", ".")) / CDbl(Row("Quantidade").ToString.Replace(",", ".")), 3, MidpointRounding.AwayFromZero).ToString.Replace(".", ","), TrabalhosStyle))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Valor").ToString.Replace(".", ","), TrabalhosStyle))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvdCXPCsNode.Cells.Add(New Cell(rowwork("Cod_Lote").ToString, TrabalhosStyle))

                            Node1.Nodes.Add(rowsvdCXPCsNode)
                        End If
                    Else
                        ' For lines that are neither VD nor VT, every work row becomes a direct
                        ' child of the line, with an empty node text in VidrosStyle.
                        Dim rowsCXPCsNode As Node = New Node("", VidrosStyle)
                        rowsCXPCsNode.Cells.Add(New Cell("    " & rowwork("Descricao").ToString, TrabalhosStyle))
                        rowsCXPCsNode.Cells.Add(New Cell(rowwork("Quantidade").ToString, TrabalhosStyle))
                        rowsCXPCsNode.Cells.Add(New Cell(" "))
                        rowsCXPCsNode.Cells.Add(New Cell(" "))
                        rowsCXPCsNode.Cells.Add(New Cell(" "))
                        rowsCXPCsNode.Cells.Add(New Cell(" "))
                        rowsCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Preco").ToString, TrabalhosStyle))
                        'Calculo do Preço/m2             
                        rowsCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & Math.Round(CDbl(rowwork("Valor").ToString.Replace(",", ".")) / CDbl(Row("Quantidade").ToString.Replace(",", ".")), 3, MidpointRounding.AwayFromZero).ToString.Replace(".", ","), TrabalhosStyle))
                        rowsCXPCsNode.Cells.Add(New Cell(" "))
                        rowsCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Valor").ToString.Replace(".", ","), TrabalhosStyle))
                        rowsCXPCsNode.Cells.Add(New Cell(" "))
                        rowsCXPCsNode.Cells.Add(New Cell(" "))
                        rowsCXPCsNode.Cells.Add(New Cell(rowwork("Cod_Lote").ToString, TrabalhosStyle))

                        Node1.Nodes.Add(rowsCXPCsNode)

                    End If


                Next


                'Adiciona o 2ºvidro se tiver
                If Row("TpProd").ToString = "VD" Or Row("TpProd").ToString = "VT" Then
                    ' mostra is reused as the 'header built' flag for the 2º vidro section, so it
                    ' must be cleared before relWorks2's rows are read.
                    mostra = False
                    Dim rows2() As DataRow = Row.GetChildRows(relWorks2)
                    For Each rowwork As DataRow In rows2

                        ' down is counted here but is set back to 0 straight after the loop. The
                        ' 2º fallback below is therefore decided by mostra alone.
                        down = down + 1

                        If Not mostra Then
                            Dim vidroNode As Node = New Node("2º", VidrosStyle)
                            ' The 2º header follows the same style rule as the 1º, using Valor2
                            ' and GetCodProdutoVDLinha.
                            If Row("Valor2").ToString = "0,000" Then
                                vidroNode.Cells.Add(New Cell(GetCodProdutoVDLinha(Row("Codigo_Auto").ToString), VidrosStyle))
                            Else
                                vidroNode.Cells.Add(New Cell(GetCodProdutoVDLinha(Row("Codigo_Auto").ToString), AdicionaisStyle))
                            End If

                            vidroNode.Cells.Add(New Cell(" "))
                            vidroNode.Cells.Add(New Cell(" "))
                            vidroNode.Cells.Add(New Cell(" "))
                            vidroNode.Cells.Add(New Cell(" "))

                            If Row("Valor2").ToString = "0,000" Then
                                vidroNode.Cells.Add(New Cell(SimbMoeda & " " & Row("Valor2").ToString, VidrosStyle))
                            Else
                                vidroNode.Cells.Add(New Cell(SimbMoeda & " " & Row("Valor2").ToString, AdicionaisStyle))
                            End If


                            mostra = True

                            'Cria node da CXPC calculada
                            Dim caixatrpNode As Node = New Node()
                            ' The CaixaTRP node is built for every first 2º row but is only added
                            ' to the tree when the line is VT.
                            caixatrpNode.Cells.Add(New Cell(Row("CaixaTRP").ToString))
                            caixatrpNode.Cells.Add(New Cell(" "))
                            caixatrpNode.Cells.Add(New Cell(" "))
                            caixatrpNode.Cells.Add(New Cell(" "))
                            caixatrpNode.Cells.Add(New Cell(" "))
                            caixatrpNode.Cells.Add(New Cell(SimbMoeda & " " & Row("ValorCXTP").ToString))

                            Dim rowsvtCXPCsNode As Node = New Node
                            rowsvtCXPCsNode.Cells.Add(New Cell("    " & rowwork("Descricao").ToString))
                            rowsvtCXPCsNode.Cells.Add(New Cell(rowwork("Quantidade").ToString))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Preco").ToString))
                            'Calculo do Preço/m2             
                            rowsvtCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & Math.Round(CDbl(rowwork("Valor").ToString.Replace(",", ".")) / CDbl(Row("Quantidade").ToString.Replace(",", ".")), 3, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Valor").ToString.Replace(".", ",")))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(rowwork("Cod_Lote").ToString, TrabalhosStyle))
                            ' Node1 may still point at the 1º vidro node, so it is reset to the
                            ' line first. This makes 2º a sibling of 1º rather than its child.
                            Node1 = CodigoAutoLinhaVDAtualNode
                            Node1.Nodes.Add(vidroNode)

                            vidroNode.Nodes.Add(rowsvtCXPCsNode)

                            'adiciona a caixa triplo só se a linha for triplo
                            If Row("TpProd").ToString = "VT" Then
                                ' The CaixaTRP node is added after the 2º vidro node, and its
                                ' style is chosen only once it is in the tree.
                                Node1.Nodes.Add(caixatrpNode)
                                If Row("ValorCXTP").ToString = "0,000" Then
                                    caixatrpNode.Style = VidrosStyle
                                Else
                                    caixatrpNode.Style = AdicionaisStyle
                                End If
                            End If
                            ' Node1 now points at the 2º vidro node, so the remaining relWorks2
                            ' rows, handled in the Else branch, nest under it.
                            Node1 = vidroNode
                        Else
                            Dim rowsvtCXPCsNode As Node = New Node

                            rowsvtCXPCsNode.Cells.Add(New Cell("    " & rowwork("Descricao").ToString))
                            rowsvtCXPCsNode.Cells.Add(New Cell(rowwork("Quantidade").ToString))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Preco").ToString))
                            'Calculo do Preço/m2             
                            rowsvtCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & Math.Round(CDbl(rowwork("Valor").ToString.Replace(",", ".")) / CDbl(Row("Quantidade").ToString.Replace(",", ".")), 3, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Valor").ToString.Replace(".", ",")))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvtCXPCsNode.Cells.Add(New Cell(rowwork("Cod_Lote").ToString))
                            ' A later 2º work row goes under Node1, which is the 2º vidro node set
                            ' when its header was built.
                            Node1.Nodes.Add(rowsvtCXPCsNode)
                        End If
                    Next

                    down = 0

                    'se não tiver preenchido adicionava sempre por isso tem que estar fora do ciclo
                    If down = 0 Then

                        ' mostra is still False only when relWorks2 gave no rows. In that case a
                        ' 2º vidro node is added with its header cells only and no work children.
                        If Not mostra Then
                            Dim vidroNode As Node = New Node("2º", VidrosStyle)
                            If Row("Valor2").ToString = "0,000" Then
                                vidroNode.Cells.Add(New Cell(GetCodProdutoVDLinha(Row("Codigo_Auto").ToString), VidrosStyle))
                            Else
                                vidroNode.Cells.Add(New Cell(GetCodProdutoVDLinha(Row("Codigo_Auto").ToString), AdicionaisStyle))
                            End If

                            vidroNode.Cells.Add(New Cell(" "))
                            vidroNode.Cells.Add(New Cell(" "))
                            vidroNode.Cells.Add(New Cell(" "))
                            vidroNode.Cells.Add(New Cell(" "))

                            If Row("Valor2").ToString = "0,000" Then
                                vidroNode.Cells.Add(New Cell(SimbMoeda & " " & Row("Valor2").ToString, VidrosStyle))
                            Else
                                vidroNode.Cells.Add(New Cell(SimbMoeda & " " & Row("Valor2").ToString, AdicionaisStyle))
                            End If
                            ' The fallback also attaches to the line itself, so an empty 2º vidro
                            ' node still sits beside the 1º.
                            Node1 = CodigoAutoLinhaVDAtualNode
                            Node1.Nodes.Add(vidroNode)

                            'adiciona agora a caixa triplo só se a linha for triplo
                            If Row("TpProd").ToString = "VT" Then
                                ' For VT lines without 2º works, the CaixaTRP node is built here
                                ' so the box still appears under the line.
                                Dim caixatrpNode As Node = New Node()
                                caixatrpNode.Cells.Add(New Cell(Row("CaixaTRP").ToString))
                                caixatrpNode.Cells.Add(New Cell(" "))
                                caixatrpNode.Cells.Add(New Cell(" "))
                                caixatrpNode.Cells.Add(New Cell(" "))
                                caixatrpNode.Cells.Add(New Cell(" "))
                                caixatrpNode.Cells.Add(New Cell(SimbMoeda & " " & Row("ValorCXTP").ToString))
                                Node1.Nodes.Add(caixatrpNode)
                                If Row("ValorCXTP").ToString = "0,000" Then
                                    caixatrpNode.Style = VidrosStyle
                                Else
                                    caixatrpNode.Style = AdicionaisStyle
                                End If
                            End If
                        End If
                    End If
                End If

                ' From here down counts the 3º vidro rows, and it is checked after the loop to
                ' decide whether an empty 3º header is needed.
                down = 0
                ' Only VT lines get a 3º vidro section. VD lines stop after the 2º section.
                If Row("TpProd").ToString = "VT" Then

                    mostra = False

                    ' relWorks3 links DOCUMENTO_WORK_LN_3 rows to the line by CodLinhaDocumento.
                    ' The first row builds the 3º header and later rows nest under it.
                    Dim rows3() As DataRow = Row.GetChildRows(relWorks3)
                    For Each rowwork As DataRow In rows3

                        down = down + 1

                        If Not mostra Then

                            Dim vidroNode As Node = New Node("3º", VidrosStyle)
                            ' The 3º header uses Valor3 and GetCodProdutoVTLinha with the same
                            ' "0,000" style rule as the other vidro headers.
                            If Row("Valor3").ToString = "0,000" Then
                                vidroNode.Cells.Add(New Cell(GetCodProdutoVTLinha(Row("Codigo_Auto").ToString), VidrosStyle))
                            Else
                                vidroNode.Cells.Add(New Cell(GetCodProdutoVTLinha(Row("Codigo_Auto").ToString), AdicionaisStyle))
                            End If

                            vidroNode.Cells.Add(New Cell(" "))
                            vidroNode.Cells.Add(New Cell(" "))
                            vidroNode.Cells.Add(New Cell(" "))
                            vidroNode.Cells.Add(New Cell(" "))

                            If Row("Valor3").ToString = "0,000" Then
                                vidroNode.Cells.Add(New Cell(SimbMoeda & " " & Row("Valor3").ToString, VidrosStyle))
                            Else
                                vidroNode.Cells.Add(New Cell(SimbMoeda & " " & Row("Valor3").ToString, AdicionaisStyle))
                            End If
                            mostra = True


                            Dim rowsvcCXPCsNode As Node = New Node
                            rowsvcCXPCsNode.Cells.Add(New Cell("    " & rowwork("Descricao").ToString))
                            rowsvcCXPCsNode.Cells.Add(New Cell(rowwork("Quantidade").ToString))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Preco").ToString))
                            'Calculo do Preço/m2             
                            rowsvcCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & Math.Round(CDbl(rowwork("Valor").ToString.Replace(",", ".")) / CDbl(Row("Quantidade").ToString.Replace(",", ".")), 3, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Valor").ToString.Replace(".", ",")))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(rowwork("Cod_Lote").ToString, TrabalhosStyle))
                            ' Node1 may still point at the 1º or 2º vidro node, so it is reset to
                            ' the line before the 3º node is added as their sibling.
                            Node1 = CodigoAutoLinhaVDAtualNode
                            Node1.Nodes.Add(vidroNode)

                            vidroNode.Nodes.Add(rowsvcCXPCsNode)

                            ' Node1 now points at the 3º vidro node, so the next rows of this loop
                            ' attach under it.
                            Node1 = vidroNode
                        Else
                            Dim rowsvcCXPCsNode As Node = New Node

                            rowsvcCXPCsNode.Cells.Add(New Cell("    " & rowwork("Descricao").ToString))
                            rowsvcCXPCsNode.Cells.Add(New Cell(rowwork("Quantidade").ToString))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Preco").ToString))
                            'Calculo do Preço/m2             
                            rowsvcCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & Math.Round(CDbl(rowwork("Valor").ToString.Replace(",", ".")) / CDbl(Row("Quantidade").ToString.Replace(",", ".")), 3, MidpointRounding.AwayFromZero).ToString.Replace(".", ",")))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(SimbMoeda & " " & rowwork("Valor").ToString.Replace(".", ",")))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(" "))
                            rowsvcCXPCsNode.Cells.Add(New Cell(rowwork("Cod_Lote").ToString, TrabalhosStyle))
                            Node1.Nodes.Add(rowsvcCXPCsNode)

                        End If
                    Next

                    ' If there were no 3º works, a 3º vidro node with header cells only is added
                    ' under the line. No box node goes with it.
                    If down = 0 Then
                        Dim vidroNode As Node = New Node("3º", VidrosStyle)
                        If Row("Valor3").ToString = "0,000" Then
                            vidroNode.Cells.Add(New Cell(GetCodProdutoVTLinha(Row("Codigo_Auto").ToString), VidrosStyle))
                        Else
                            vidroNode.Cells.Add(New Cell(GetCodProdutoVTLinha(Row("Codigo_Auto").ToString), AdicionaisStyle))
                        End If
                        vidroNode.Cells.Add(New Cell(" "))
                        vidroNode.Cells.Add(New Cell(" "))
                        vidroNode.Cells.Add(New Cell(" "))
                        vidroNode.Cells.Add(New Cell(" "))
                        If Row("Valor3").ToString = "0,000" Then
                            vidroNode.Cells.Add(New Cell(SimbMoeda & " " & Row("Valor3").ToString, VidrosStyle))
                        Else
                            vidroNode.Cells.Add(New Cell(SimbMoeda & " " & Row("Valor3").ToString, AdicionaisStyle))
                        End If
                        Node1 = CodigoAutoLinhaVDAtualNode
                        Node1.Nodes.Add(vidroNode)
                    End If
                End If

            Next

            Finally
                ' This always runs once the tree has been cleared, so painting resumes whether or
                ' not every line was built.
                AdvTree1.EndUpdate()
            End Try

        Catch ex As Exception
            ' The error is only written to the console. The user sees either the old tree, when
            ' loading failed, or the lines built before the exception.
            Console.WriteLine(ex.Message)
        End Try


        Return (0)

    End Function

    ''' <summary>
    ''' Adds the style to AdvTree1.Styles unless a style with the same Name is already there. This
    ''' keeps repeated calls to Actualiza_Linhas from growing the collection with copies of the five
    ''' styles.
    ''' </summary>
    Private Sub AddStyleOnce(ByVal style As ElementStyle)
        For Each s As ElementStyle In AdvTree1.Styles
            If s.Name = style.Name Then Return
        Next
        AdvTree1.Styles.Add(style)
    End Sub

#End Region


End Class
