' Fills a tree list with source document headers and their still-unexported lines, checks
' per-target export flags on a header, and stamps a new document's code onto exported lines.
' Actualiza_Linhas_CodDoc filters by document type, a partial code and the chosen export target.
' It loads headers and lines into one DataSet, links them with a relation, and draws bold header
' nodes with child line nodes. Each Verifica_Exportado_p_* function opens its own connection and
' reads one flag column for a given Codigo. Actualiza_CodDestino picks its target column from the
' form member TpDocDestino_FC, so that member must hold the intended target before it is called.
' Its line identifiers are DOCUMENTO_LN.Codigo_Auto values, which the tree keeps in each line
' node's last subitem.
Imports System.Data
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar
Imports WinControls.ListView
Imports BrirobexComponents

Partial Public Class Tree_Export_Doc_FC
    Inherits DevComponents.DotNetBar.Office2007Form

    'Estrutura de Dados

    ''' <summary>
    ''' Funçao que efectua a pesquisa depois de introduzido o codigo da AC, Validar etc...para preencher o TreeView.
    ''' A pesquisa sera o FC e o que estiver seleccionado para exportar, criando novo documento ou alterando
    ''' </summary>
    ''' <param name="TipoDoc">Tipo de Documento do FC</param>
    ''' <param name="DocDestino">Tipo do documento seleccionado pelo utilizador para exportar para o mesmo</param>
    ''' <param name="CodDoc">codigo do FC para a pesquisa</param>
    Private Function Actualiza_Linhas_CodDoc(TipoDoc As String, DocDestino As String, CodDoc As String)

        ' Wraps query, fill and tree building together, so any failure in these steps clears the
        ' tree and shows one generic message. Tipo_Pesquisa is still set after the Try block in
        ' both outcomes.
        Try
            'Declaraçao de variaveis
            Dim myCS As String = My.Settings.BrirobexConnectionString
            ' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection
            ' itself and closes it again afterwards.
            Dim myConn As New SqlConnection(myCS)

            'Pesquisa de dados no Documento_CB
            Dim CB As New SqlDataAdapter("SELECT Top 1 Codigo_Auto, " & _
                                                "Codigo, " & _
                                                "Nome_Cliente, " & _
                                                "CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao " & _
                                                "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' " & _
                                                "AND CODIGO LIKE '%' + @CodDoc + '%' " & _
                                                " AND EMITIR = '1' " & _
                                                "ORDER BY CODIGO_AUTO DESC", myConn)
            'Pesquisa de dados no Documento_LN
            Dim LN As New SqlDataAdapter("SELECT Top 1 Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura " & _
                                               "FROM dbo.DOCUMENTO_LN WHERE EXPORT_FT = '0' AND " & _
                                               "CODIGO IN (" & _
                                               "SELECT CODIGO_AUTO " & _
                                               "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND CODIGO LIKE '%' + @CodDoc + '%' AND EMITIR = '1' )", _
                                          myConn)

            ' If(x, String.Empty) turns Nothing into an empty string, so LIKE '%' + '' + '%'
            ' matches every code. A CodDoc of "12" matches both "A120" and "B12". These parameters
            ' stay on the commands when CommandText is replaced below, so every case's query
            ' reuses @TipoDoc and @CodDoc.
            CB.SelectCommand.Parameters.AddWithValue("@TipoDoc", If(TipoDoc, String.Empty))
            CB.SelectCommand.Parameters.AddWithValue("@CodDoc", If(CodDoc, String.Empty))
            ' The lines query needs its own copies of the same two values, because each adapter
            ' has its own SelectCommand and parameter collection.
            LN.SelectCommand.Parameters.AddWithValue("@TipoDoc", If(TipoDoc, String.Empty))
            LN.SelectCommand.Parameters.AddWithValue("@CodDoc", If(CodDoc, String.Empty))

            'Declaraçao de variaveis
            Dim myDataSet As New DataSet

            ' DocDestino is a String compared with numeric cases, so "7" matches Case 7. For any
            ' value not listed, neither table is filled. The relation setup below then throws; a
            ' failure empties the tree and is reported.
            Select Case DocDestino
                ' The header query here has no Top 1 limit, unlike the initial text, so all
                ' matching headers load, newest Codigo_Auto first. The initial queries only serve
                ' as placeholders and run in no case, since each listed case replaces both texts
                ' before filling.
                Case 1
                    ' FAC---------------
                    CB.SelectCommand.CommandText = "SELECT Codigo_Auto, " & _
                                                "Codigo, " & _
                                                "Nome_Cliente, " & _
                                                "CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao " & _
                                                "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' " & _
                                                "AND CODIGO LIKE '%' + @CodDoc + '%' " & _
                                                " AND EMITIR = '1' " & _
                                                "ORDER BY CODIGO_AUTO DESC"

                    ' The subquery repeats the header filter exactly. This means every line loaded
                    ' has its header loaded too. Without that, adding the relation below would
                    ' throw, because its foreign-key constraint rejects child Codigo values with
                    ' no parent Codigo_Auto.
                    LN.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura " & _
                                               "FROM dbo.DOCUMENTO_LN WHERE EXPORT_FT = '0' AND " & _
                                               "CODIGO IN (" & _
                                               "SELECT CODIGO_AUTO " & _
                                               "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND CODIGO LIKE '%' + @CodDoc + '%' AND EMITIR = '1' )"


                    ' Headers are filled before lines, and the table names must match the names
                    ' used by the relation and the loops below.
                    CB.Fill(myDataSet, "DOCUMENTO_CB")
                    LN.Fill(myDataSet, "DOCUMENTO_LN")
                ' Same shape as Case 1, but the filters use the GRM flags: EXPORT_GRM_FC on the
                ' header and EXPORT_GRM on the line.
                Case 7
                    ' GRM---------------
                    CB.SelectCommand.CommandText = "SELECT Codigo_Auto, " & _
                                               "Codigo, " & _
                                               "Nome_Cliente, " & _
                                               "CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao " & _
                                               "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GRM_FC = '0' " & _
                                               "AND CODIGO LIKE '%' + @CodDoc + '%' " & _
                                               " AND EMITIR = '1' " & _
                                               "ORDER BY CODIGO_AUTO DESC"

                    LN.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura " & _
                                               "FROM dbo.DOCUMENTO_LN WHERE EXPORT_GRM = '0' AND " & _
                                               "CODIGO IN (" & _
                                               "SELECT CODIGO_AUTO " & _
                                               "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GRM_FC = '0' AND CODIGO LIKE '%' + @CodDoc + '%' AND EMITIR = '1' )"

                    CB.Fill(myDataSet, "DOCUMENTO_CB")
                    LN.Fill(myDataSet, "DOCUMENTO_LN")
                ' Same shape, using the GT flags EXPORT_GT_FC and EXPORT_GT.
                Case 8
                    ' GT---------------
                    CB.SelectCommand.CommandText = "SELECT Codigo_Auto, " & _
                                               "Codigo, " & _
                                               "Nome_Cliente, " & _
                                               "CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao " & _
                                               "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GT_FC = '0' " & _
                                               "AND CODIGO LIKE '%' + @CodDoc + '%' " & _
                                               " AND EMITIR = '1' " & _
                                               "ORDER BY CODIGO_AUTO DESC"

                    LN.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura " & _
                                               "FROM dbo.DOCUMENTO_LN WHERE EXPORT_GT = '0' AND " & _
                                               "CODIGO IN (" & _
                                               "SELECT CODIGO_AUTO " & _
                                               "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GT_FC = '0' " & _
                                               "AND CODIGO LIKE '%' + @CodDoc + '%' AND EMITIR = '1' )"

                    CB.Fill(myDataSet, "DOCUMENTO_CB")
                    LN.Fill(myDataSet, "DOCUMENTO_LN")
                ' Same shape, using the GTO flags EXPORT_GTO_FC and EXPORT_GTO.
                Case 9
                    ' GTO---------------
                    CB.SelectCommand.CommandText = "SELECT Codigo_Auto, " & _
                                                "Codigo, " & _
                                                "Nome_Cliente, " & _
                                                "CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao " & _
                                                "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GTO_FC = '0' " & _
                                                "AND CODIGO LIKE '%' + @CodDoc + '%' " & _
                                                " AND EMITIR = '1' " & _
                                                "ORDER BY CODIGO_AUTO DESC"

                    LN.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura " & _
                                                "FROM dbo.DOCUMENTO_LN WHERE EXPORT_GTO = '0' AND " & _
                                                "CODIGO IN (" & _
                                                "SELECT CODIGO_AUTO " & _
                                                "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GTO_FC = '0' " & _
                                                "AND CODIGO LIKE '%' + @CodDoc + '%' AND EMITIR = '1' )"

                    CB.Fill(myDataSet, "DOCUMENTO_CB")
                    LN.Fill(myDataSet, "DOCUMENTO_LN")
                ' Same shape, using the VND flags EXPORT_VND_FC and EXPORT_VND.
                Case 13
                    ' VND---------------
                    CB.SelectCommand.CommandText = "SELECT Codigo_Auto, " & _
                                               "Codigo, " & _
                                               "Nome_Cliente, " & _
                                               "CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao " & _
                                               "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_VND_FC = '0' " & _
                                               "AND CODIGO LIKE '%' + @CodDoc + '%' " & _
                                               " AND EMITIR = '1' " & _
                                               "ORDER BY CODIGO_AUTO DESC"

                    LN.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura " & _
                                               "FROM dbo.DOCUMENTO_LN WHERE EXPORT_VND = '0' AND " & _
                                               "CODIGO IN (" & _
                                               "SELECT CODIGO_AUTO " & _
                                               "FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_VND_FC = '0' " & _
                                               "AND CODIGO LIKE '%' + @CodDoc + '%' AND EMITIR = '1' )"

                    CB.Fill(myDataSet, "DOCUMENTO_CB")
                    LN.Fill(myDataSet, "DOCUMENTO_LN")
            End Select

            'Declaraçao de variaveis
            Dim relation As DataRelation = myDataSet.Relations.Add("relDocs", myDataSet.Tables("DOCUMENTO_CB").Columns("Codigo_Auto"), myDataSet.Tables("DOCUMENTO_LN").Columns("Codigo"))

            'Limpar o TreeView
            TreeListView.Nodes.Clear()
            ' Suspends repainting while nodes are added. The matching EndUpdate comes after all
            ' nodes and the initial check state are set.
            TreeListView.BeginUpdate()

            ' One parent node per header shows Codigo, client name and the date. Style 105 in the
            ' query has already formatted the date as dd-mm-yyyy text.
            For Each myRowCB As DataRow In myDataSet.Tables("DOCUMENTO_CB").Rows

                Dim myNodeCB As New TreeListNode(myRowCB("Codigo").ToString, 0, 1)
                myNodeCB.SubItems.Add(myRowCB("Nome_Cliente").ToString)
                myNodeCB.SubItems.Add(myRowCB("DataEmissao").ToString)

                TreeListView.Nodes.Add(myNodeCB)
                ' The bold font is derived from the control's own font, so only the weight differs
                ' from the line nodes.
                myNodeCB.Font = New Font(TreeListView.Font, FontStyle.Bold)


                ' GetChildRows returns the lines whose Codigo equals this header's Codigo_Auto,
                ' through the relation built above.
                For Each myRowLN As DataRow In myRowCB.GetChildRows(relation)

                    ' The line node's text is the line number, and its subitems follow the
                    ' header's column positions.
                    Dim myNodeLN As New TreeListNode(myRowLN("Linha").ToString, 0, 1)

                    myNodeLN.SubItems.Add(myRowLN("TpProd").ToString & " - " & myRowLN("Descricao").ToString)
                    ' The blank subitem sits where headers show the emission date. This shifts
                    ' quantity, width and height one column to the right of the client/description
                    ' column.
                    myNodeLN.SubItems.Add(" ")
                    myNodeLN.SubItems.Add(myRowLN("Quantidade").ToString)
                    myNodeLN.SubItems.Add(myRowLN("Largura").ToString)
                    myNodeLN.SubItems.Add(myRowLN("Altura").ToString)
                    ' Codigo_Auto is stored last and is the line identifier that
                    ' Actualiza_CodDestino matches in its WHERE clause.
                    myNodeLN.SubItems.Add(myRowLN("Codigo_Auto").ToString)
                    myNodeCB.Nodes.Add(myNodeLN)

                Next myRowLN

            Next myRowCB

            ' Checkboxes are hidden, yet the first header node is still marked Checked when the
            ' tree is not empty.
            TreeListView.CheckBoxes = False
            If TreeListView.Nodes.Count > 0 Then
                TreeListView.Nodes.Item(0).Checked = True
            End If
            TreeListView.EndUpdate()

        Catch
            TreeListView.Nodes.Clear()
            BrirobexComponents.MessageBox.Show("Erro ao pesquisar os documentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        ' Runs after both success and failure, so the search mode becomes 3 even when the tree was
        ' cleared by an error.
        Tipo_Pesquisa = 3
        ' Declared without a return type, the function returns Object and always yields 0; callers
        ' learn nothing about the outcome from it.
        Return 0
    End Function

    ''' <summary>
    ''' Funçao que verifica se o documento de origem já foi exportado para a Fac
    ''' </summary>
    ''' <param name="CodDocumento">Codigo do Documento da Origem</param>
    Private Function Verifica_Exportado_p_Factura(ByVal CodDocumento As String)

        'declaraçoes de variaveis
        Dim retval As Boolean
        Dim myCommand As SqlCommand
        Dim cn As SqlConnection = Nothing
        Dim myCs As String = My.Settings.BrirobexConnectionString

        ' Any exception, including from opening the connection, shows the message and leaves
        ' retval at its default False.
        Try
            'Criação da ligaçao à BD
            cn = New SqlConnection(myCs)

            myCommand = New SqlCommand
            With myCommand
                .CommandType = CommandType.Text
                .CommandText = "SELECT Export_FT_FC FROM DOCUMENTO_CB WHERE Codigo = @Codigo"
                ' CodDocumento.ToString throws on Nothing, but that is inside the Try, so the
                ' result is the message and False.
                .Parameters.AddWithValue("@Codigo", CodDocumento.ToString)
                .Connection = cn
            End With

            'Abertura da BD
            cn.Open()

            ' ExecuteScalar reads the first column of the first matching row only. With no row,
            ' Nothing converts to False. A bit value converts directly, and a numeric or
            ' numeric-text value gives False for 0 and True for anything else. DBNull cannot
            ' convert, so it ends in the Catch and False.
            retval = myCommand.ExecuteScalar

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar se o documento já foi exportado!", Application.ProductName, _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Fecho da BD
            cn.Close()
        End Try
        ' False therefore means either "not exported" or "check failed"; the message box is the
        ' only way to tell them apart.
        Return retval
    End Function

    ''' <summary>
    ''' Funçao que verifica se o documento de origem já foi exportado para a Guia de Entrada de Residuos
    ''' </summary>
    ''' <param name="CodDocumento">Codigo do Documento da Origem</param>
    Private Function Verifica_Exportado_p_GRM(ByVal CodDocumento As String)

        'declaraçoes de variaveis
        Dim retval As Boolean
        Dim myCommand As SqlCommand
        Dim cn As SqlConnection = Nothing
        Dim myCs As String = My.Settings.BrirobexConnectionString

        ' Identical flow to the invoice check, reading Export_GRM_FC instead.
        Try
            'Criação da ligaçao à BD
            cn = New SqlConnection(myCs)

            myCommand = New SqlCommand
            With myCommand
                .CommandType = CommandType.Text
                .CommandText = "SELECT Export_GRM_FC FROM DOCUMENTO_CB WHERE Codigo = @Codigo"
                .Parameters.AddWithValue("@Codigo", CodDocumento.ToString)
                .Connection = cn
            End With

            'Abertura da BD
            cn.Open()

            ' The same conversion rules apply: no row or 0 gives False, and nonzero gives True.
            retval = myCommand.ExecuteScalar

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar se o documento já foi exportado!", Application.ProductName, _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Fecho da BD
            cn.Close()
        End Try
        Return retval
    End Function

    ''' <summary>
    ''' Funçao que verifica se o documento de origem já foi exportado para a Guia de Transporte
    ''' </summary>
    ''' <param name="CodDocumento">Codigo do Documento da Origem</param>
    Private Function Verifica_Exportado_p_GT(ByVal CodDocumento As String)

        'declaraçoes de variaveis
        Dim retval As Boolean
        Dim myCommand As SqlCommand
        Dim cn As SqlConnection = Nothing
        Dim myCs As String = My.Settings.BrirobexConnectionString

        ' Identical flow, reading Export_GT_FC.
        Try
            'Criação da ligaçao à BD
            cn = New SqlConnection(myCs)

            myCommand = New SqlCommand
            With myCommand
                .CommandType = CommandType.Text
                .CommandText = "SELECT Export_GT_FC FROM DOCUMENTO_CB WHERE Codigo = @Codigo"
                .Parameters.AddWithValue("@Codigo", CodDocumento.ToString)
                .Connection = cn
            End With

            'Abertura da BD
            cn.Open()

            ' The result is the GT flag of the first header whose Codigo matches.
            retval = myCommand.ExecuteScalar

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar se o documento já foi exportado!", Application.ProductName, _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Fecho da BD
            cn.Close()
        End Try
        Return retval
    End Function

    ''' <summary>
    ''' Funçao que verifica se o documento de origem já foi exportado para a Guia de termo de operação
    ''' </summary>
    ''' <param name="CodDocumento">Codigo do Documento da Origem</param>
    Private Function Verifica_Exportado_p_GTO(ByVal CodDocumento As String)

        'declaraçoes de variaveis
        Dim retval As Boolean
        Dim myCommand As SqlCommand
        Dim cn As SqlConnection = Nothing
        Dim myCs As String = My.Settings.BrirobexConnectionString

        ' Identical flow, reading Export_GTO_FC.
        Try
            'Criação da ligaçao à BD
            cn = New SqlConnection(myCs)

            myCommand = New SqlCommand
            With myCommand
                .CommandType = CommandType.Text
                .CommandText = "SELECT Export_GTO_FC FROM DOCUMENTO_CB WHERE Codigo = @Codigo"
                .Parameters.AddWithValue("@Codigo", CodDocumento.ToString)
                .Connection = cn
            End With

            'Abertura da BD
            cn.Open()

            ' The result is the GTO flag of the first header whose Codigo matches.
            retval = myCommand.ExecuteScalar

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar se o documento já foi exportado!", Application.ProductName, _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Fecho da BD
            cn.Close()
        End Try
        Return retval
    End Function

    ''' <summary>
    ''' Funçao que verifica se o documento de origem já foi exportado para a Venda a Dinheiro
    ''' </summary>
    ''' <param name="CodDocumento">Codigo do Documento da Origem</param>
    Private Function Verifica_Exportado_p_VND(ByVal CodDocumento As String)

        'declaraçoes de variaveis
        Dim retval As Boolean
        Dim myCommand As SqlCommand
        Dim cn As SqlConnection = Nothing
        Dim myCs As String = My.Settings.BrirobexConnectionString

        ' Identical flow, reading Export_VND_FC.
        Try
            'Criação da ligaçao à BD
            cn = New SqlConnection(myCs)

            myCommand = New SqlCommand
            With myCommand
                .CommandType = CommandType.Text
                .CommandText = "SELECT Export_VND_FC FROM DOCUMENTO_CB WHERE Codigo = @Codigo"
                .Parameters.AddWithValue("@Codigo", CodDocumento.ToString)
                .Connection = cn
            End With

            'Abertura da BD
            cn.Open()

            ' The result is the VND flag of the first header whose Codigo matches.
            retval = myCommand.ExecuteScalar

        Catch ex As Exception
            MessageBox.Show("Erro ao verificar se o documento já foi exportado!", Application.ProductName, _
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            ' Fecho da BD
            cn.Close()
        End Try
        Return retval
    End Function

    ''' <summary>
    ''' Funçao que Actualiza as linhas da AC e OT com o codigo do documento novo Criado
    ''' </summary>
    ''' <param name="CodDocumento">Codigo do documento novo</param>
    ''' <param name="Linhas">Linhas que foram Exportadas</param>
    Private Function Actualiza_CodDestino(ByVal CodDocumento As String, ByVal Linhas As String)
        'declaraçoes de variaveis
        Dim retval As Boolean
        Dim myCs As String = My.Settings.BrirobexConnectionString
        Dim SQL_Update As String = String.Empty
        Dim myCommand_Upd As SqlCommand
        Dim myCB_Upd As SqlConnection = Nothing
        Dim Campo_Nome_Cod As String = String.Empty

        ' Maps the target type to the line column that receives the new code, using the same
        ' numbers as the search cases. For 10, 11, 12 or any unlisted value, Campo_Nome_Cod stays
        ' empty. The UPDATE then has no column name, the server rejects it, and the Catch shows
        ' the message.
        Select Case TpDocDestino_FC
            Case 1
                Campo_Nome_Cod = "CodFT_FC"
            Case 7
                Campo_Nome_Cod = "CodGRM_FC"
            Case 8
                Campo_Nome_Cod = "CodGT_FC"
            Case 9
                Campo_Nome_Cod = "CodGTO_FC"
            Case 13
                Campo_Nome_Cod = "CodVND_FC"
            Case 10
            Case 11
            Case 12
        End Select
        ' One connection and one UPDATE statement cover all listed lines, so they are changed
        ' together or not at all.
        Try
            'Criação da ligaçao à BD
            myCB_Upd = New SqlConnection(myCs)

            'Parametros das linhas exportadas
            Dim Valores_Linhas As String() = If(Linhas, String.Empty).Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
            ' The upper bound is Length - 1, so an empty list gives a zero-length array. The IN ()
            ' clause is then empty, the server rejects it, and the message is shown.
            Dim Nomes_Linhas(Valores_Linhas.Length - 1) As String
            For i As Integer = 0 To Valores_Linhas.Length - 1
                ' Parameter names follow their position, giving @Linha0, @Linha1 and so on. These
                ' names are joined into the IN list and matched to values in the loop below.
                Nomes_Linhas(i) = "@Linha" & i.ToString
            Next

            myCommand_Upd = New SqlCommand
            With myCommand_Upd
                .CommandType = CommandType.Text
                ' The column name is concatenated because a parameter cannot name a column; it
                ' only ever comes from the fixed list in the Select Case. With three lines this
                ' yields "WHERE Codigo_Auto IN (@Linha0, @Linha1, @Linha2)".
                .CommandText = "UPDATE DOCUMENTO_LN SET " & _
                                                        Campo_Nome_Cod & " = @CodDocumento " & _
                                                        "WHERE Codigo_Auto IN (" & String.Join(", ", Nomes_Linhas) & ")"
                .Parameters.AddWithValue("@CodDocumento", If(CodDocumento, String.Empty))
                For i As Integer = 0 To Valores_Linhas.Length - 1
                    ' Each value is trimmed of spaces and single quotes, so " '16'" becomes "16".
                    ' Values are sent as strings, and the server converts them to compare with
                    ' Codigo_Auto.
                    .Parameters.AddWithValue(Nomes_Linhas(i), Valores_Linhas(i).Trim(" "c, "'"c))
                Next
                .Connection = myCB_Upd
            End With
            'Abertura da BD
            myCB_Upd.Open()

            'Execução do update
            retval = myCommand_Upd.ExecuteNonQuery

        Catch ex As Exception
            MessageBox.Show("Erro ao actualizar codigo de documento exportado!", Application.ProductName, _
                         MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            'Fecho da BD
            myCB_Upd.Close()
        End Try

        ' Returns 0 whether the update changed rows, changed none or failed; a failure surfaces
        ' only through the message box.
        Return 0
    End Function

End Class
