' Two search routines fill the form's TreeListView with issued documents that still await export
' to a chosen destination. One filters by exact client code and the other by part of the client
' name. Each builds parameterised header and line queries whose export flag columns depend on the
' destination code, fills one DataSet with both tables and links them by a DataRelation from
' header Codigo_Auto to line Codigo. It then writes one bold node per header, with that header's
' lines as child nodes. Both routines rebuild the tree from scratch on each call and set the
' shared Tipo_Pesquisa field to 1 or 2, so it reflects the routine that ran last, and any failure
' empties the tree and shows a message instead of throwing.
Imports System.Data.SqlClient
Imports WinControls.ListView

Partial Public Class Tree_Export_Doc_FC
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Preenche TreeView"

    ''' <summary>
    ''' Takes document type, destination code and client code and returns 0 on every path, so a
    ''' caller can tell a failed search only from the message shown and the empty tree.
    ''' </summary>
    Private Function Actualiza_Linhas_CodCliente(ByVal TipoDoc As String, ByVal DocDestino As String, ByVal CodCliente As String)
        Try

            Dim DsQuery As DataSet
            Dim DaDoc As SqlDataAdapter
            Dim DaLin As SqlDataAdapter

            Dim myRelation As DataRelation

            ' A new connection is made on each call and never opened here, because Fill opens a
            ' closed connection itself and closes it again when it ends.
            Dim strConnString As String = My.Settings.BrirobexConnectionString

            Dim sqlConn As New SqlConnection(strConnString)


            ' These texts only create the adapters and their commands; each Case below replaces
            ' CommandText but keeps the parameters added next, so the same parameter values serve
            ' whichever query runs.
            DaDoc = New SqlDataAdapter("SELECT Top 1 Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND COD_CLIENTE = @CodCliente AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC", sqlConn)
            DaLin = New SqlDataAdapter("SELECT Top 1 Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_FT = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND COD_CLIENTE = @CodCliente AND EMITIR = '1' )", sqlConn)

            ' If() turns a Nothing argument into an empty string so every parameter has a value;
            ' an empty client code then matches only headers whose COD_CLIENTE equals ''.
            DaDoc.SelectCommand.Parameters.AddWithValue("@TipoDoc", If(TipoDoc, String.Empty))
            DaDoc.SelectCommand.Parameters.AddWithValue("@CodCliente", If(CodCliente, String.Empty))
            DaLin.SelectCommand.Parameters.AddWithValue("@TipoDoc", If(TipoDoc, String.Empty))
            DaLin.SelectCommand.Parameters.AddWithValue("@CodCliente", If(CodCliente, String.Empty))

            DsQuery = New DataSet()

            ' DocDestino is a String compared with numeric cases, so VB converts it to a number
            ' first and "1" matches Case 1. Text that is not a number throws. A number with no case
            ' fills no tables, so the relation step fails; a failure empties the tree and is reported.
            Select Case DocDestino
                Case 1 'Factura
                    ' Invoice destination: headers must be issued (EMITIR = '1') with EXPORT_FT_FC
                    ' still '0'; lines need EXPORT_FT = '0' and must belong to a header that
                    ' passes the same filter, so each fetched line has its header in the first
                    ' table.
                    DaDoc.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND COD_CLIENTE = @CodCliente  AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    DaLin.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_FT = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND COD_CLIENTE = @CodCliente AND EMITIR = '1' )"

                    ' The table names given here are the names the relation and the loops below
                    ' look up, so renaming one here breaks those lookups.
                    DaDoc.Fill(DsQuery, "DOCUMENTO_CB")
                    DaLin.Fill(DsQuery, "DOCUMENTO_LN")

                Case 7 'GRM
                    ' Same pattern with the GRM flag pair, EXPORT_GRM_FC on headers and EXPORT_GRM
                    ' on lines; the GT, GTO and VND cases switch the pair in the same way.
                    DaDoc.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GRM_FC = '0' AND COD_CLIENTE = @CodCliente  AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    DaLin.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_GRM = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GRM_FC = '0' AND COD_CLIENTE = @CodCliente AND EMITIR = '1' )"

                    DaDoc.Fill(DsQuery, "DOCUMENTO_CB")
                    DaLin.Fill(DsQuery, "DOCUMENTO_LN")

                Case 8 'GT
                    DaDoc.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GT_FC = '0' AND COD_CLIENTE = @CodCliente  AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    DaLin.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_GT = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GT_FC = '0' AND COD_CLIENTE = @CodCliente AND EMITIR = '1' )"

                    DaDoc.Fill(DsQuery, "DOCUMENTO_CB")
                    DaLin.Fill(DsQuery, "DOCUMENTO_LN")

                Case 9 'GTO
                    DaDoc.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GTO_FC = '0' AND COD_CLIENTE = @CodCliente  AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    DaLin.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_GTO = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GTO_FC = '0' AND COD_CLIENTE = @CodCliente AND EMITIR = '1' )"

                    DaDoc.Fill(DsQuery, "DOCUMENTO_CB")
                    DaLin.Fill(DsQuery, "DOCUMENTO_LN")

                Case 13 'Venda a Dinheiro
                    ' Adding a destination means a new Case that sets both queries and calls both
                    ' Fills; without it the relation step below fails.
                    DaDoc.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_VND_FC = '0' AND COD_CLIENTE = @CodCliente  AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    DaLin.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_VND = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_VND_FC = '0' AND COD_CLIENTE = @CodCliente AND EMITIR = '1' )"

                    DaDoc.Fill(DsQuery, "DOCUMENTO_CB")
                    DaLin.Fill(DsQuery, "DOCUMENTO_LN")

            End Select

            ' With default constraints this also puts a unique constraint on header Codigo_Auto
            ' and a foreign key on line Codigo, so duplicate header keys or a line whose header is
            ' absent (for example, rows changed between the two fills) throw here and reach the
            ' Catch.
            myRelation = DsQuery.Relations.Add("relDocs", _
                DsQuery.Tables("DOCUMENTO_CB").Columns("Codigo_Auto"), _
                DsQuery.Tables("DOCUMENTO_LN").Columns("Codigo"))

            ' Clearing before BeginUpdate keeps rows from an earlier search out of this result.
            TreeListView.Nodes.Clear()

            TreeListView.BeginUpdate()

            ' Rows keep the query's descending Codigo_Auto order, so the newest document is the
            ' first node.
            For Each dRow As DataRow In DsQuery.Tables("DOCUMENTO_CB").Rows
                ' Header node columns: 0 the document Codigo, 1 the client name, 2 the issue date
                ' as dd-mm-yyyy from CONVERT style 105, which fills the nvarchar(10) exactly.
                Dim nodeZ As New TreeListNode(dRow("Codigo").ToString(), 0, 1)
                nodeZ.SubItems.Add(dRow("Nome_Cliente").ToString())
                nodeZ.SubItems.Add(dRow("DataEmissao").ToString())
                TreeListView.Nodes.Add(nodeZ)

                ' The bold font is built from the control's current font, so header rows differ
                ' only in weight and line nodes keep the default font.
                nodeZ.Font = New Font(TreeListView.Font, FontStyle.Bold)

                ' GetChildRows returns the lines whose Codigo equals this header's Codigo_Auto; a
                ' header with no pending lines still gets its node, just with no children.
                For Each dRowC As DataRow In dRow.GetChildRows(myRelation)
                    ' Line node columns align with the header columns: 0 line number, 1 TpProd and
                    ' Descricao joined by " - " ("A" and "Vidro" give "A - Vidro"), 2 a single
                    ' space under the date, 3 quantity, 4 width, 5 height, 6 the line's own
                    ' Codigo_Auto; VLargura and VAltura are fetched but not shown.
                    Dim nodeX As New TreeListNode(dRowC("Linha").ToString(), 0, 1)
                    nodeX.SubItems.Add(dRowC("TpProd").ToString() & " - " & dRowC("Descricao").ToString())
                    nodeX.SubItems.Add(" ")
                    nodeX.SubItems.Add(dRowC("Quantidade").ToString())
                    nodeX.SubItems.Add(dRowC("Largura").ToString())
                    nodeX.SubItems.Add(dRowC("Altura").ToString())
                    nodeX.SubItems.Add(dRowC("Codigo_Auto").ToString())
                    nodeZ.Nodes.Add(nodeX)
                Next
            Next

            ' Checkboxes are hidden, yet the first node, the newest document, is still marked
            ' Checked, and only when at least one header was found.
            TreeListView.CheckBoxes = False

            If TreeListView.Nodes.Count > 0 Then
                TreeListView.Nodes(0).Checked() = True
            End If

            TreeListView.EndUpdate()

        Catch
            ' The bare Catch handles SQL errors, a non-numeric DocDestino, a missing table and
            ' relation errors in the same way, leaving the tree empty each time.
            TreeListView.Nodes.Clear()
            BrirobexComponents.MessageBox.Show("Erro ao pesquisar os documentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' This runs after the Try whether or not the search worked; the name-based search sets 2
        ' instead.
        Tipo_Pesquisa = 1

        Return 0

    End Function

    ''' <summary>
    ''' Same flow as the code search, but the client filter is NOME_CLIENTE LIKE '%' + name + '%', a
    ''' substring match in which "ABC" finds "XABCY"; a Nothing or empty name gives '%%', which
    ''' matches every non-null client name, and % or _ in the name act as wildcards.
    ''' </summary>
    Private Function Actualiza_Linhas_NomeCliente(ByVal TipoDoc As String, ByVal DocDestino As String, ByVal NomeCliente As String)
        Try


            Dim DsQuery As DataSet
            Dim DaDoc As SqlDataAdapter
            Dim DaLin As SqlDataAdapter

            Dim myRelation As DataRelation

            Dim strConnString As String = My.Settings.BrirobexConnectionString

            Dim sqlConn As New SqlConnection(strConnString)


            DaDoc = New SqlDataAdapter("SELECT Top 1 Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%'  AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC", sqlConn)
            DaLin = New SqlDataAdapter("SELECT Top 1 Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_FT = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%' AND EMITIR = '1' )", sqlConn)

            ' The name goes in as a parameter and the wildcards are added in SQL, so the typed
            ' text is never spliced into the query string.
            DaDoc.SelectCommand.Parameters.AddWithValue("@TipoDoc", If(TipoDoc, String.Empty))
            DaDoc.SelectCommand.Parameters.AddWithValue("@NomeCliente", If(NomeCliente, String.Empty))
            DaLin.SelectCommand.Parameters.AddWithValue("@TipoDoc", If(TipoDoc, String.Empty))
            DaLin.SelectCommand.Parameters.AddWithValue("@NomeCliente", If(NomeCliente, String.Empty))

            DsQuery = New DataSet()

            ' DocDestino follows the same rules as in the code-based search: it is converted to a
            ' number, and an unmatched or non-numeric value empties the tree and reports the error.
            Select Case DocDestino
                Case 1 'Factura
                    ' The flag pairs per destination match the code search; only the client
                    ' condition differs, and it appears both in the header query and in the line
                    ' subquery so both tables select the same documents.
                    DaDoc.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%'  AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    DaLin.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_FT = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%' AND EMITIR = '1' )"

                    DaDoc.Fill(DsQuery, "DOCUMENTO_CB")
                    DaLin.Fill(DsQuery, "DOCUMENTO_LN")

                Case 7 'GRM
                    DaDoc.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GRM_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%'  AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    DaLin.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_GRM = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GRM_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%' AND EMITIR = '1' )"

                    DaDoc.Fill(DsQuery, "DOCUMENTO_CB")
                    DaLin.Fill(DsQuery, "DOCUMENTO_LN")

                Case 8 'GT
                    DaDoc.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GT_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%'  AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    DaLin.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_GT = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GT_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%' AND EMITIR = '1' )"

                    DaDoc.Fill(DsQuery, "DOCUMENTO_CB")
                    DaLin.Fill(DsQuery, "DOCUMENTO_LN")

                Case 9 'GTO
                    DaDoc.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GTO_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%'  AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    DaLin.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_GTO = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GTO_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%' AND EMITIR = '1' )"

                    DaDoc.Fill(DsQuery, "DOCUMENTO_CB")
                    DaLin.Fill(DsQuery, "DOCUMENTO_LN")

                Case 13 'Venda a Dinheiro
                    DaDoc.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_VND_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%'  AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    DaLin.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_VND = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_VND_FC = '0' AND NOME_CLIENTE LIKE '%' + @NomeCliente + '%' AND EMITIR = '1' )"

                    DaDoc.Fill(DsQuery, "DOCUMENTO_CB")
                    DaLin.Fill(DsQuery, "DOCUMENTO_LN")

            End Select

            ' Same constraints as in the code search: a duplicate header key, or a line whose
            ' header is absent from the first table, throws here.
            myRelation = DsQuery.Relations.Add("relDocs", _
                DsQuery.Tables("DOCUMENTO_CB").Columns("Codigo_Auto"), _
                DsQuery.Tables("DOCUMENTO_LN").Columns("Codigo"))

            TreeListView.Nodes.Clear()

            TreeListView.BeginUpdate()

            ' Node layout matches the code search: the header columns, then child lines with the
            ' blank date column, so both searches show results the same way.
            For Each dRow As DataRow In DsQuery.Tables("DOCUMENTO_CB").Rows
                Dim nodeZ As New TreeListNode(dRow("Codigo").ToString(), 0, 1)
                nodeZ.SubItems.Add(dRow("Nome_Cliente").ToString())
                nodeZ.SubItems.Add(dRow("DataEmissao").ToString())
                TreeListView.Nodes.Add(nodeZ)

                nodeZ.Font = New Font(TreeListView.Font, FontStyle.Bold)

                For Each dRowC As DataRow In dRow.GetChildRows(myRelation)
                    Dim nodeX As New TreeListNode(dRowC("Linha").ToString(), 0, 1)
                    nodeX.SubItems.Add(dRowC("TpProd").ToString() & " - " & dRowC("Descricao").ToString())
                    nodeX.SubItems.Add(" ")
                    nodeX.SubItems.Add(dRowC("Quantidade").ToString())
                    nodeX.SubItems.Add(dRowC("Largura").ToString())
                    nodeX.SubItems.Add(dRowC("Altura").ToString())
                    nodeX.SubItems.Add(dRowC("Codigo_Auto").ToString())
                    nodeZ.Nodes.Add(nodeX)
                Next
            Next

            TreeListView.CheckBoxes = False

            If TreeListView.Nodes.Count > 0 Then
                TreeListView.Nodes(0).Checked() = True
            End If

            TreeListView.EndUpdate()

        Catch
            ' The failure path matches the code search: an empty tree, the message, and
            ' Tipo_Pesquisa still set below.
            TreeListView.Nodes.Clear()
            BrirobexComponents.MessageBox.Show("Erro ao pesquisar os documentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        ' Set to 2 after success or failure, so it records that the last search ran by name; the
        ' code search sets 1.
        Tipo_Pesquisa = 2

        Return 0

    End Function

#End Region

End Class
