' Builds the form that exports pending documents of one type into another document type. On load,
' the source and destination type codes are copied from Principal and the destination code picks
' the window title. Actualiza_Linhas then loads the headers not yet exported, with their lines,
' into a two-level tree. The tree is filled through its own SqlConnection before _modelContext is
' opened, and the stock-management config is loaded last. If either of those two steps fails, the
' form closes, and closing logs the event and closes and releases _modelContext.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports Brirobex.Model

Partial Public Class Tree_Export_Doc_FC
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Tree_Export_Doc_FC_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The log entry is built as "user : short date - long time @ window title - FECHAR".
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - " + "FECHAR")
        Principal.Refresh()
        ' The failure paths in Load end in Me.Close, which also reaches this handler, so Close
        ' runs here after a failed Open and after the Close already done in the stock-config path.
        _modelContext.Close()
        _modelContext = Nothing
    End Sub

    Private Sub Tree_Export_Doc_FC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)
        Principal.Refresh()

        Me.Button2.Text = "&Cancelar"

        ' Both codes are compared as strings. A destination outside the six cases keeps the title
        ' set in the designer.
        Me.TpDocOrigem_FC = Principal.TpDocOrigem_FC
        Me.TpDocDestino_FC = Principal.TpDocDestino_FC
        Select Case TpDocDestino_FC.ToString()
            ' Factura
            Case "1"
                Me.Text = "Exportar Para Factura"
            ' Guia de Remessa
            Case "7"
                Me.Text = "Exportar Para Guia de Remessa"
            ' Guia de Transporte
            Case "8"
                Me.Text = "Exportar Para Guia de Transporte"
            ' Guia de Transporte Obra
            Case "9"
                Me.Text = "Exportar Para Guia de Transporte Obra"
            ' Venda a Dinheiro
            Case "13"
                Me.Text = "Exportar Para Venda a Dinheiro"
            ' Factura Recibo
            Case "45"
                Me.Text = "Exportar Para Factura Recibo"
        End Select

        ' Runs before _modelContext.Open, so the tree is filled even when the model context later
        ' fails to open. The returned value is discarded.
        Actualiza_Linhas(Me.TpDocOrigem_FC.ToString, Me.TpDocDestino_FC.ToString)

        ' Column 6 holds each line's Codigo_Auto, the seventh value after the node text, so it
        ' stays in the node data but is not shown.
        Me.TreeListView.Columns(6).Hidden = True

        ' On failure the attempt is logged and a warning is shown. Me.Close then raises
        ' FormClosing before Exit Sub ends the load.
        If _modelContext.Open() = False Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - " + "INICIO - " & "Erro ao aceder a base de dados!")
            BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Exit Sub
        End If

        ' A Nothing result means the config could not be read, so the context opened just above is
        ' closed before the form closes.
        _stockManagementV2 = Funcoes_Partilhadas.GetStockManagementV2Config()
        If IsNothing(_stockManagementV2) = True Then
            _modelContext.Close()
            BrirobexComponents.MessageBox.Show("Erro ao verificar Tipo de Modelo de Gestão de Stock!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Exit Sub
        End If

    End Sub

    Private Function Actualiza_Linhas(ByVal TipoDoc As String, ByVal DocDestino As String)
        Try
            Dim connectionString As String = My.Settings.BrirobexConnectionString
            Dim cn As New SqlConnection(connectionString)
            ' These Top 1 texts never run, because every case that fills replaces both command
            ' texts first.
            Dim Cabe As New SqlDataAdapter("SELECT Top 1 Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC", cn)
            Dim Linha As New SqlDataAdapter("SELECT Top 1 Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_FT = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND EMITIR = '1')", cn)
            Cabe.SelectCommand.Parameters.AddWithValue("@TipoDoc", TipoDoc)
            Linha.SelectCommand.Parameters.AddWithValue("@TipoDoc", TipoDoc)
            Dim DSet As New DataSet
            ' Only these destination codes replace the initial Top 1 queries and run Fill. For any
            ' other code nothing is filled, so table "DOCUMENTO_CB" does not exist, the relation
            ' below throws, and the Catch empties the tree and reports it.
            Select Case DocDestino
                ' Factura
                Case "1"
                    ' CONVERT style 105 turns DataEmissao into day-month-year text with dashes, so
                    ' the tree shows a fixed string and not a locale-formatted date.
                    Cabe.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    ' The subquery repeats the header filter, so every line fetched has its header
                    ' in DOCUMENTO_CB and the relation below can be built over them.
                    Linha.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_FT = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_FT_FC = '0' AND EMITIR = '1')"
                    Cabe.Fill(DSet, "DOCUMENTO_CB")
                    Linha.Fill(DSet, "DOCUMENTO_LN")
                    ' Guia de Remessa
                Case "7"
                    Cabe.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GRM_FC = '0' AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    Linha.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_GRM = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GRM_FC = '0' AND EMITIR = '1')"
                    Cabe.Fill(DSet, "DOCUMENTO_CB")
                    Linha.Fill(DSet, "DOCUMENTO_LN")
                    ' Guia de Transporte
                Case "8"
                    Cabe.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GT_FC = '0' " + " AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    Linha.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_GT = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GT_FC = '0' AND EMITIR = '1')"
                    Cabe.Fill(DSet, "DOCUMENTO_CB")
                    Linha.Fill(DSet, "DOCUMENTO_LN")
                    ' Guia de Transporte Obra
                Case "9"
                    Cabe.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GTO_FC = '0' AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    Linha.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_GTO = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_GTO_FC = '0' AND EMITIR = '1')"
                    Cabe.Fill(DSet, "DOCUMENTO_CB")
                    Linha.Fill(DSet, "DOCUMENTO_LN")
                    ' Venda a Dinheiro
                Case "13"
                    Cabe.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_VND_FC = '0' AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    Linha.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_VND = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_VND_FC = '0' AND EMITIR = '1')"
                    Cabe.Fill(DSet, "DOCUMENTO_CB")
                    Linha.Fill(DSet, "DOCUMENTO_LN")
                ' Uses the same VND flag columns as code 13, so a header still marked '0' there is
                ' listed for both destinations.
                Case "45"
                    Cabe.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Nome_Cliente, CONVERT(nvarchar(10), DataEmissao, 105) AS DataEmissao FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_VND_FC = '0' AND EMITIR = '1' ORDER BY CODIGO_AUTO DESC"
                    Linha.SelectCommand.CommandText = "SELECT Codigo_Auto, Codigo, Descricao, TpProd, Linha, Quantidade, Largura, Altura, VLargura, VAltura FROM dbo.DOCUMENTO_LN WHERE EXPORT_VND = '0' AND CODIGO IN (SELECT CODIGO_AUTO FROM dbo.DOCUMENTO_CB WHERE TIPO_DOC = @TipoDoc AND EXPORT_VND_FC = '0' AND EMITIR = '1')"
                    Cabe.Fill(DSet, "DOCUMENTO_CB")
                    Linha.Fill(DSet, "DOCUMENTO_LN")
            End Select

            Dim DocCabeLinha As DataRelation
            ' Links each header's Codigo_Auto to the Codigo of its lines. Adding the relation this
            ' way also creates constraints, so Codigo_Auto must be unique among the fetched
            ' headers.
            DocCabeLinha = DSet.Relations.Add("relDocs", DSet.Tables("DOCUMENTO_CB").Columns("Codigo_Auto"), DSet.Tables("DOCUMENTO_LN").Columns("Codigo"))

            ' Old nodes are removed before the rebuild, and redraw is suspended until EndUpdate
            ' below.
            Me.TreeListView.Nodes.Clear()
            Me.TreeListView.BeginUpdate()

            For Each parentRow As DataRow In DSet.Tables("DOCUMENTO_CB").Rows
                ' One bold top-level node per header, shown as Codigo, client name and emission
                ' date.
                Dim pnode As New WinControls.ListView.TreeListNode(parentRow("Codigo").ToString, 0, 1)
                pnode.SubItems.Add(parentRow("Nome_Cliente").ToString)
                pnode.SubItems.Add(parentRow("DataEmissao").ToString)

                Me.TreeListView.Nodes.Add(pnode)
                pnode.Font = New Font(Me.TreeListView.Font, FontStyle.Bold)
                ' GetChildRows returns the lines whose Codigo equals this header's Codigo_Auto, in
                ' the order they were fetched.
                For Each cRow As DataRow In parentRow.GetChildRows(DocCabeLinha)
                    Dim cNode As New WinControls.ListView.TreeListNode(cRow("Linha").ToString, 0, 1)
                    ' Line columns line up under the header columns: Linha, then "TpProd -
                    ' Descricao" under the client name, a blank under the date, then Quantidade,
                    ' Largura, Altura and the hidden Codigo_Auto. For example, TpProd "A" and
                    ' Descricao "Porta" show as "A - Porta".
                    cNode.SubItems.Add(cRow("TpProd").ToString + " - " + cRow("Descricao").ToString)
                    ' The single space fills the date column so that Quantidade lands in column 3.
                    cNode.SubItems.Add(" ")
                    cNode.SubItems.Add(cRow("Quantidade").ToString)
                    cNode.SubItems.Add(cRow("Largura").ToString)
                    cNode.SubItems.Add(cRow("Altura").ToString)
                    cNode.SubItems.Add(cRow("Codigo_Auto").ToString)
                    pnode.Nodes.Add(cNode)
                Next
            Next

            ' Checkboxes are turned off, but the first header's Checked state is still set below.
            Me.TreeListView.CheckBoxes = False
            ' Only checked when at least one header row exists.
            If Me.TreeListView.Nodes.Count > 0 Then
                Me.TreeListView.Nodes(0).Checked = True
            End If

            Me.TreeListView.EndUpdate()

        Catch
            ' Any failure in the queries, the relation or the tree build lands here. The tree is
            ' left empty and one generic message is shown.
            Me.TreeListView.Nodes.Clear()
            BrirobexComponents.MessageBox.Show("Erro ao pesquisar os documentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        ' Runs whether or not the fill succeeded.
        Tipo_Pesquisa = 0
        ' The fixed 0 carries no success or failure information, so callers cannot tell from it
        ' whether the fill worked.
        Return 0

    End Function

End Class
