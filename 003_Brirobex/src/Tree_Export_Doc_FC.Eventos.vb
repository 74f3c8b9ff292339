Imports System.Data.SqlClient

' Handlers of the export of issued documents into a new sale document (invoice, delivery or
' transport guides, cash sale), opened from the "Documentos de Venda" items of the document
' editor: search options, search text, cancel and the export itself.
Partial Public Class Tree_Export_Doc_FC

    ''' <summary>
    ''' The column list is used on both sides of the INSERT…SELECT at the line export below, so each
    ''' name pairs with itself. Codigo and Codigo_Auto are left out: the copy gets the new header as
    ''' parent, a new identity, and its own CBarras and LineOrder afterwards.
    ''' </summary>
    Private Const ColunasLinhaExportada As String = "Cod_Prod,Quantidade,Largura,Altura,VLargura,VAltura,Area,Peso_Unit,Peso_TL,Notas,TpProd,CaixaDp,Cod_Prod_Dp,CaixaTrp,Cod_Prod_Trp,Descricao,ArestaMM,ArestaMM_2,ArestaMM_3,Area_Unit,Preco_M2,Preco_Unit,Descontos,Preco_Total,Desconto_1,Desconto_2,Desconto_3,NArestasLarg,NArestasAlt,Instalacao,NPerfilAlt,NPerfilLarg,Forma,Linha,AreaOptz,UMedida,Valor1,Valor2,Valor3,PrecoBase,ValorCXDP,ValorCXTP,PrecoManual,Taxa_Iva,Valor_Iva,Referencia,Agravamentos,MdCalc,ChMdCalc,RIsencao"

    ''' <summary>
    ''' Closing runs FormClosing, which writes the close log and releases the model context.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks exactly one of the three search options. The text handler decides the search by these
    ''' Checked states, not by Tipo_Pesquisa.
    ''' </summary>
    Private Sub Marca_Pesquisa(ByVal tipo As Integer)
        Tipo_Pesquisa = tipo
        CódigoClienteToolStripMenuItem.Checked = (tipo = 1)
        NomeClienteToolStripMenuItem.Checked = (tipo = 2)
        DocumentoToolStripMenuItem.Checked = (tipo = 3)
        ToolStripTextBox1.Focus()
    End Sub

    Private Sub CódigoClienteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CódigoClienteToolStripMenuItem.Click
        Marca_Pesquisa(1)
    End Sub

    Private Sub NomeClienteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NomeClienteToolStripMenuItem.Click
        Marca_Pesquisa(2)
    End Sub

    Private Sub DocumentoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DocumentoToolStripMenuItem.Click
        Marca_Pesquisa(3)
    End Sub

    ''' <summary>
    ''' Filters the documents by the search option checked (customer code, customer name or
    ''' document code); an empty text lists them all again.
    ''' </summary>
    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        ' The codes are passed as strings because the fill methods select their queries by the
        ' string form, such as "1" or "13".
        Dim origem As String = TpDocOrigem_FC.ToString
        Dim destino As String = TpDocDestino_FC.ToString
        ' Trimmed, so text made only of spaces refills the full list instead of searching.
        Dim texto As String = ToolStripTextBox1.Text.Trim
        If texto = "" Then
            Actualiza_Linhas(origem, destino)
        ElseIf CódigoClienteToolStripMenuItem.Checked Then
            Actualiza_Linhas_CodCliente(origem, destino, texto)
        ElseIf DocumentoToolStripMenuItem.Checked Then
            Actualiza_Linhas_CodDoc(origem, destino, texto)
        Else
            ' Name search is the fallback whenever neither the code nor the document option is
            ' checked.
            Actualiza_Linhas_NomeCliente(origem, destino, texto)
        End If
    End Sub

    ''' <summary>
    ''' Exports the selected lines (or all lines of a selected document) of one document into a
    ''' new document of the destination type, in one transaction: the header is copied with the
    ''' customer, the lines are copied, the origin is marked as exported to that type and its
    ''' lines keep the new code.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim origem As String = Nothing
        Dim linhas As New List(Of String)
        ' Only one document can be exported at a time. The first document with a selected node or
        ' line becomes the origin, and selections under any other document are ignored. Header
        ' nodes carry only two subitems, so they never pass the Count > 5 test.
        For Each docNode As WinControls.ListView.TreeListNode In TreeListView.Nodes
            For Each lineNode As WinControls.ListView.TreeListNode In docNode.Nodes
                If (docNode.Selected OrElse lineNode.Selected) AndAlso lineNode.SubItems.Count > 5 Then
                    ' The node text is the header's Codigo (the document code), not its
                    ' Codigo_Auto. The header INSERT matches on that code.
                    If origem Is Nothing Then origem = docNode.Text
                    If docNode.Text = origem Then
                        Dim id As Long
                        ' SubItems(5) is the line's Codigo_Auto from the hidden column. Parsing
                        ' and reformatting it means only digit strings reach the IN list that is
                        ' concatenated below.
                        If Long.TryParse(lineNode.SubItems(5).Text, id) Then linhas.Add(id.ToString)
                    End If
                End If
            Next
        Next
        If origem Is Nothing OrElse linhas.Count = 0 Then
            BrirobexComponents.MessageBox.Show("Tem de seleccionar pelo menos uma linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim flagExportado As String
        ' Maps the destination code to the header flag column that the listing filters on. Any
        ' other code, 45 included, returns without exporting or showing a message.
        Select Case TpDocDestino_FC
            Case 1
                flagExportado = "Export_FT_FC"
            Case 7
                flagExportado = "Export_GRM_FC"
            Case 8
                flagExportado = "Export_GT_FC"
            Case 9
                flagExportado = "Export_GTO_FC"
            Case 13
                flagExportado = "Export_VND_FC"
            Case Else
                Exit Sub
        End Select

        ' The transaction starts before the new code is taken, so the header, the lines and the
        ' flag are rolled back together on any failure.
        If Not _modelContext.BeginTransaction() Then
            _modelContext.LogException(_modelContext.LastException)
            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim numero As Integer = 0
        ' The new document code becomes @Novo and is also part of the header bar code.
        NovoDocumento = Model.DocumentoCbTable.GetTempNextCode2(_modelContext, TpDocDestino_FC, True, numero)
        Dim success As Boolean = False
        Dim valores As New Dictionary(Of SqlParameter, Object)
        ' @Cliente is True only when the origin type is in TipoDocumentosCliente. The CASE
        ' expressions then copy the customer code, name and NIF; otherwise they are blank. @Criado
        ' reads "user : dd/MM/yyyy - HH:mm".
        For Each par As KeyValuePair(Of String, Object) In New Dictionary(Of String, Object) From {
                {"@Novo", NovoDocumento}, {"@Tipo", TpDocDestino_FC}, {"@Origem", origem},
                {"@Cliente", Model.DocumentoCbTable.TipoDocumentosCliente.Contains(TpDocOrigem_FC)},
                {"@Criado", Principal.lblUser.Text & " : " & Now.ToString("dd/MM/yyyy - HH:mm")}}
            Dim p As New SqlParameter(par.Key, par.Value)
            valores.Add(p, par.Value)
        Next
        ' Copies the origin header with all three dates set to the current time, Emitir 0 and
        ' InvoiceStatus 'N'. The bar code wraps the new code, so code 123 gives '*O-123*'.
        ' SCOPE_IDENTITY returns the new header's Codigo_Auto, which is the key that lines
        ' reference in Codigo.
        Dim novoId As Object = _modelContext.ExecuteScalar(
            "INSERT INTO DOCUMENTO_CB (Codigo, Tipo_Doc, Cod_Cliente, Nome_Cliente, NIF, Nome, Morada, Localidade, Cod_Postal, Cidade, Pais, Mesmo_Destino, " &
            "Data_Pedido, Data_Entrega, DataEmissao, Moeda, Cambio, Taxa_Iva, Vendedor, Zona_Cliente, Cod_Obra, Requisicao, Emitir, InvoiceStatus, Criado, CBarras) " &
            "SELECT @Novo, @Tipo, CASE WHEN @Cliente = 1 THEN Cod_Cliente ELSE '' END, CASE WHEN @Cliente = 1 THEN Nome_Cliente ELSE '' END, CASE WHEN @Cliente = 1 THEN NIF ELSE '' END, " &
            "Nome, Morada, Localidade, Cod_Postal, Cidade, Pais, Mesmo_Destino, GETDATE(), GETDATE(), GETDATE(), Moeda, Cambio, Taxa_Iva, Vendedor, Zona_Cliente, Cod_Obra, Requisicao, 0, 'N', @Criado, '*O-' + @Novo + '*' " &
            "FROM DOCUMENTO_CB WHERE Codigo = @Origem SELECT CAST(SCOPE_IDENTITY() AS BIGINT)", valores, success)
        ' If no header has the origin code, nothing is inserted and SCOPE_IDENTITY yields NULL,
        ' which this test catches.
        If Not success OrElse novoId Is Nothing OrElse IsDBNull(novoId) Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao criar documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        CodDocAuto = novoId.ToString

        Dim linhasParametros As New Dictionary(Of SqlParameter, Object)
        ' The scalar was cast to BIGINT, so CLng converts it directly.
        Dim pNovo As New SqlParameter("@NovoId", CLng(novoId))
        linhasParametros.Add(pNovo, pNovo.Value)
        Dim pOrigem As New SqlParameter("@Origem", origem)
        linhasParametros.Add(pOrigem, pOrigem.Value)
        ' Runs one batch of three statements. First it copies the selected lines under the new
        ' header, ordered by Linha so their new identities rise in line order. Next each new line
        ' gets CBarras '*L-<id>*' and LineOrder equal to its own Codigo_Auto, so id 5012 gives
        ' '*L-5012*' and order 5012. Last it sets the origin's export flag to 1, which drops that
        ' document from later listings.
        _modelContext.ExecuteNonQuery(
            "INSERT INTO DOCUMENTO_LN (Codigo," & ColunasLinhaExportada & ") SELECT @NovoId," & ColunasLinhaExportada & " FROM DOCUMENTO_LN WHERE Codigo_Auto IN (" & String.Join(",", linhas.ToArray) & ") ORDER BY Linha " &
            "UPDATE DOCUMENTO_LN SET CBarras = '*L-' + CAST(Codigo_Auto AS VARCHAR) + '*', LineOrder = Codigo_Auto WHERE Codigo = @NovoId " &
            "UPDATE DOCUMENTO_CB SET " & flagExportado & " = 1 WHERE Codigo = @Origem", linhasParametros, success)
        If Not success Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao exportar as linhas do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' A failed commit is rolled back, and the form stays open.
        If Not _modelContext.CommitTransaction() Then
            _modelContext.RollbackTransaction()
            BrirobexComponents.MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Runs only after a successful commit, outside the transaction. It receives the new
        ' document code and the comma-separated line ids.
        Actualiza_CodDestino(NovoDocumento, String.Join(",", linhas.ToArray))
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Doc. " & origem & " -> " & NovoDocumento & " - Linhas : " & String.Join(",", linhas.ToArray))
        BrirobexComponents.MessageBox.Show("Documento " & NovoDocumento & " criado com sucesso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Closing here also releases the model context through FormClosing.
        Me.Close()
    End Sub

End Class
