Imports System.Data.SqlClient
Imports System.Drawing.Printing

' Load, filter, selection and print handlers of the production planning form, and the VS line
' lookup that Actualiza_Linhas calls, written from the controls and calls of its other pieces.
Partial Public Class Controlo_Producao
    Inherits DevComponents.DotNetBar.Office2007Form

    ' Lines of the listing being printed, and the next one to print.
    Private _printLines As List(Of String)
    Private _printLineIndex As Integer

    ''' <summary>
    ''' Applies the filter and dates given to the constructor (FrmCapacity opens the form for one
    ''' day) and loads the orders.
    ''' </summary>
    Private Sub Controlo_Producao_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO")

        Me.ZONASTableAdapter.Fill(Me.BrirobexDataset.ZONAS)

        If _filterItem >= 0 AndAlso _filterItem < CmbFiltro.Items.Count Then
            CmbFiltro.SelectedIndex = _filterItem
        Else
            CmbFiltro.SelectedIndex = 0
        End If
        DtpData_Inicio.Value = _filterBegin
        DtpData_Fim.Value = _filterEnd

        BtnOk.PerformClick()
    End Sub

    Private Sub Controlo_Producao_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHO")
    End Sub

    ''' <summary>
    ''' The zone list is only used by the "Por Zona" filter, so it is shown with it.
    ''' </summary>
    Private Sub CmbFiltro_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbFiltro.SelectedIndexChanged
        ZONASDataGridView.Visible = (CmbFiltro.Text = "Ordens Prontas Expedir Por Zona")
        TreeListView.Nodes.Clear()
    End Sub

    ''' <summary>
    ''' Clicking an order shows its totals in the "Documento" panel. The order node holds the
    ''' document code as its text and Codigo_Auto as its fourth sub-item.
    ''' </summary>
    Private Sub TreeListView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TreeListView.Click
        For Each node As WinControls.ListView.TreeListNode In TreeListView.Nodes
            If node.Selected AndAlso node.SubItems.Count >= 4 Then
                Actualiza_Totais_Documento(node.SubItems(node.SubItems.Count - 1).Text)
                Actualiza_Totais_Tempera_Documento(node.Text)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Description of the line's first pane (DOCUMENTO_LN.COD_PROD), as its siblings
    ''' GetCodProdutoVDLinha and GetCodProdutoVTLinha give the second pane and the spacer.
    ''' </summary>
    Private Function GetCodProdutoVSLinha(ByVal CodLinha As String) As String
        Dim result As String = String.Empty
        Try
            Using myCon As New SqlConnection(My.Settings.BrirobexConnectionString)
                myCon.Open()
                Dim codigoComando As New SqlCommand("SELECT COD_PROD FROM DOCUMENTO_LN WHERE CODIGO_AUTO = @CodLinha", myCon)
                codigoComando.Parameters.AddWithValue("@CodLinha", If(CodLinha, String.Empty))
                Dim codigo As Object = codigoComando.ExecuteScalar()
                result = If(IsNothing(codigo) OrElse IsDBNull(codigo), String.Empty, CStr(codigo))

                Dim descricaoComando As New SqlCommand("SELECT TOP 1 DESCRICAO FROM PRODUTOS WHERE CODIGO = @Codigo", myCon)
                descricaoComando.Parameters.AddWithValue("@Codigo", result)
                Dim descricao As Object = descricaoComando.ExecuteScalar()
                If Not IsNothing(descricao) AndAlso Not IsDBNull(descricao) Then result = CStr(descricao)
            End Using
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar código do produto da linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Return result
    End Function

    ''' <summary>
    ''' The general listing prints one line per order; the detailed one adds every line and step
    ''' below it, indented by level.
    ''' </summary>
    Private Sub BtnPrintGeneral_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrintGeneral.Click, BtnPrint.ButtonClick
        PrintTree(False)
    End Sub

    Private Sub BtnPrintDetail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrintDetail.Click
        PrintTree(True)
    End Sub

    Private Sub PrintTree(ByVal detail As Boolean)
        If TreeListView.Nodes.Count = 0 Then
            BrirobexComponents.MessageBox.Show("Não existem ordens para imprimir!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        _printLines = New List(Of String)
        _printLines.Add(Me.Text & " - " & CmbFiltro.Text)
        _printLines.Add(DtpData_Inicio.Value.ToShortDateString & " - " & DtpData_Fim.Value.ToShortDateString)
        _printLines.Add(String.Empty)
        For Each node As WinControls.ListView.TreeListNode In TreeListView.Nodes
            AddPrintLines(node, 0, detail)
        Next
        _printLines.Add(String.Empty)
        _printLines.Add("VS: " & lblTotalVS.Text & "   VD: " & lblTotalVD.Text & "   M2: " & lblTotalM2.Text & "   KG: " & lblTotalKG.Text & "   UN: " & lblTotalUN.Text)
        _printLineIndex = 0

        Using document As New PrintDocument()
            AddHandler document.PrintPage, AddressOf PrintTreePage
            Using preview As New PrintPreviewDialog()
                preview.Document = document
                preview.ShowDialog(Me)
            End Using
        End Using
    End Sub

    Private Sub AddPrintLines(ByVal node As WinControls.ListView.TreeListNode, ByVal level As Integer, ByVal detail As Boolean)
        Dim text As New System.Text.StringBuilder(New String(" "c, level * 4) & node.Text)
        For Each subItem As WinControls.ListView.ContainerSubListViewItem In node.SubItems
            If subItem.Text.Trim.Length > 0 Then text.Append("  |  ").Append(subItem.Text.Trim)
        Next
        _printLines.Add(text.ToString)
        If detail Then
            For Each child As WinControls.ListView.TreeListNode In node.Nodes
                AddPrintLines(child, level + 1, detail)
            Next
        End If
    End Sub

    Private Sub PrintTreePage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Using font As New Font("Consolas", 8)
            Dim y As Single = e.MarginBounds.Top
            Dim lineHeight As Single = font.GetHeight(e.Graphics)
            While _printLineIndex < _printLines.Count AndAlso y + lineHeight <= e.MarginBounds.Bottom
                e.Graphics.DrawString(_printLines(_printLineIndex), font, Brushes.Black, e.MarginBounds.Left, y)
                y += lineHeight
                _printLineIndex += 1
            End While
        End Using
        e.HasMorePages = _printLineIndex < _printLines.Count
        If Not e.HasMorePages Then _printLineIndex = 0
    End Sub

End Class
