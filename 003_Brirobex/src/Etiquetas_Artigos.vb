''' <summary>
''' Lists products from PRODUTOS in a bound dataset and prints stock labels through a FastReport
''' template. Loading the form and the refresh button fill the whole table. The quick-search box and
''' the category prompt refill it through filtered adapter queries, and two mutually exclusive menu
''' items choose whether the search matches code or description. The label report ignores the
''' on-screen filter and runs its own query. Closing writes a log line with the user taken from the
''' main form.
''' </summary>
Public Class Etiquetas_Artigos

    Dim strSQL As String

    Private Sub Etiquetas_Artigos_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' LOG
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub Etiquetas_Artigos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ToolStripTextBoxes.Widen(Me)
        Me.WindowState = FormWindowState.Normal
        Principal.Refresh()

        Me.PRODUTOSTableAdapter.Fill(Me.BrirobexDataSet.PRODUTOS)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim report As New FastReport.Report
        Dim I As Integer
        ' Labels are made only for products with stock above zero, ordered by category, whatever
        ' the grid currently shows.
        strSQL = "SELECT * FROM PRODUTOS WHERE EXISTENCIAS > 0 ORDER BY CATEGORIA"

        ' Any failure while loading the template or rewriting its connections is reported as a
        ' missing file, and the report is disposed before leaving.
        Try
            report.Load(My.Settings.Reports.ToString & "\Etiqueta_Produtos.frx")

            ' Every connection stored in the template is pointed at the configured connection
            ' string.
            For I = 0 To report.Dictionary.Connections.Count - 1
                report.Dictionary.Connections(I).ConnectionString = My.Settings.BrirobexConnectionString
            Next I
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            report.Dispose()
            Exit Sub
        End Try

        ' The template must define a table data source named ADOQuery1; its select command is
        ' replaced by the query above.
        CType(report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = strSQL

        ' Masks out Design, Email and Save from all preview buttons, so users can view and print
        ' the labels but not edit, mail or save them; this is a global FastReport setting.
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All And Not (FastReport.PreviewButtons.Design Or (FastReport.PreviewButtons.Email Or FastReport.PreviewButtons.Save))

        report.Show()
        report.Dispose()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Me.PRODUTOSTableAdapter.Fill(Me.BrirobexDataSet.PRODUTOS)
    End Sub

    ''' <summary>
    ''' Clearing on click or focus removes the placeholder; losing focus puts it back in gray.
    ''' </summary>
    Private Sub ToolStripTextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.Click
        ToolStripTextBox1.Clear()
        ToolStripTextBox1.ForeColor = Color.Black
    End Sub

    Private Sub ToolStripTextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.GotFocus
        ToolStripTextBox1.Clear()
        ToolStripTextBox1.ForeColor = Color.Black
    End Sub

    Private Sub ToolStripTextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.LostFocus
        ToolStripTextBox1.Text = "Pesquisa rápida"
        ToolStripTextBox1.ForeColor = Color.Gray
    End Sub

    ''' <summary>
    ''' Each change requeries with a trailing wildcard for a prefix match, so "AB" becomes "AB%".
    ''' Code mode trims the text and skips the empty box and the placeholder. Description mode skips
    ''' only the placeholder, so an empty box queries "%".
    ''' </summary>
    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        If CódigoToolStripMenuItem.Checked = True Then
            ToolStripTextBox1.Text = ToolStripTextBox1.Text.Trim()
            If ToolStripTextBox1.Text = "Pesquisa rápida" Or ToolStripTextBox1.Text = "" Then
                Exit Sub
            End If
            Me.PRODUTOSTableAdapter.FillByCodigo(Me.BrirobexDataSet.PRODUTOS, ToolStripTextBox1.Text & "%")
        End If
        If DescriçãoToolStripMenuItem.Checked = True Then
            If ToolStripTextBox1.Text = "Pesquisa rápida" Then Exit Sub
            Me.PRODUTOSTableAdapter.FillByDescricao(Me.BrirobexDataSet.PRODUTOS, ToolStripTextBox1.Text & "%")
        End If

    End Sub

    Private Sub FiltrarCategoriaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FiltrarCategoriaToolStripMenuItem.Click
        Dim strCategoria As String
        ' InputBox returns an empty string on cancel, so cancel and blank input both leave the
        ' grid unchanged.
        strCategoria = InputBox("Introduza a categoria que deseja filtrar : ", "Brirobex Industry")
        If Trim(strCategoria).Length = 0 Then
            Exit Sub
        End If

        Me.PRODUTOSTableAdapter.FillByCategoria(Me.BrirobexDataSet.PRODUTOS, strCategoria)
    End Sub

    ''' <summary>
    ''' These two handlers make the menu items act as a radio pair for the search mode.
    ''' </summary>
    Private Sub CódigoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CódigoToolStripMenuItem.Click
        CódigoToolStripMenuItem.Checked = True
        DescriçãoToolStripMenuItem.Checked = False
    End Sub

    Private Sub DescriçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescriçãoToolStripMenuItem.Click
        CódigoToolStripMenuItem.Checked = False
        DescriçãoToolStripMenuItem.Checked = True
    End Sub

End Class
