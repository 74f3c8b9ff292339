' Handles three actions on the documents form: printing a list of the documents in the grid
' through a FastReport template, loading the lines of the document picked in the tree, and
' applying one discount percentage to every line. The listing turns the codes in the grid into a
' quoted list and rewrites the report's query so it prints only those documents. The bulk discount
' edits one tree node at a time through the form's own controls, and saves the document at the
' end. Aplica_Desconto_Total_Linha updates the lines in the database with four ordered UPDATE
' statements and then reloads totals and lines. User messages are chosen by the idioma setting,
' and other values show no text.
Imports System.Data
Imports System.Data.SqlClient
Imports FastReport
Imports FastReport.Data
Imports FastReport.Utils

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form


    Private Sub ListagemDeDocumentosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListagemDeDocumentosToolStripMenuItem.Click
        Dim Fonte As String
        ' With no rows the list stays empty, and the two-character Remove below would get a
        ' negative start index and throw.
        If DOCUMENTO_CBDataGridView.RowCount = 0 Then Exit Sub
        Fonte = ""
        For Each row As DataGridViewRow In DOCUMENTO_CBDataGridView.Rows
            ' Each code from column 3 has its single quotes doubled so it stays inside a SQL
            ' literal. Codes A1 and B'2 build A1','B''2',' here.
            Fonte = Fonte & row.Cells(3).Value.ToString.Replace("'", "''") & "','"
        Next
        ' The trailing "'," is cut and a leading quote added, so A1','B''2',' becomes 'A1','B''2'
        ' for the IN clause.
        Fonte = "'" & (Fonte.Remove(Fonte.Length - 2, 2))

        Dim rpt As New FastReport.Report

        Try
            ' The template is read from the folder in the Reports setting. Any failure while
            ' loading or rewiring connections lands in the Catch, which reports the file as
            ' missing and disposes the report.
            rpt.Load(My.Settings.Reports.ToString & "\ListaDocumentos.frx")
            Dim i As Integer
            ' Every connection in the template's dictionary is pointed at the application's
            ' connection string, so the report reads the same database as the form.
            For i = 0 To rpt.Dictionary.Connections.Count - 1
                rpt.Dictionary.Connections.Item(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            Select Case My.Settings.idioma
                Case "it-IT"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "fr-FR"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "en-EN"
                    BrirobexComponents.MessageBox.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "pt-PT"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "es-ES"
                    BrirobexComponents.MessageBox.Show("Archivo no encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select

            rpt.Dispose()
            Exit Sub
        End Try
        Dim dt As TableDataSource

        Try
            ' The template must hold a data source named ADOQuery1 of type TableDataSource.
            ' Otherwise the cast fails and the fields-not-found message is shown.
            dt = CType(rpt.GetDataSource("ADOQuery1"), TableDataSource)
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Deseja incluir na listagem os documentos temporários?"
                Case "fr-FR"
                    msg = "Deseja incluir na listagem os documentos temporários?"
                Case "en-EN"
                    msg = "Do you wish to include the temporary documents?"
                Case "pt-PT"
                    msg = "Deseja incluir na listagem os documentos temporários?"
                Case "es-ES"
                    msg = "Quiere figurar en los títulos listado temporales?"
            End Select

            ' Answering No adds EMITIR = 1 to the filter, which is how the question excludes
            ' temporary documents. Yes lists every code taken from the grid.
            If BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                dt.SelectCommand = "SELECT * FROM DOCUMENTO_CB WHERE CODIGO IN (" & Fonte & ") AND (EMITIR = 1) order by DataEmissao"
            Else
                dt.SelectCommand = "SELECT * FROM DOCUMENTO_CB WHERE CODIGO IN (" & Fonte & ") order by DataEmissao"
            End If
            ' The form caption becomes the report's mmDocumento text. If that object is missing,
            ' the cast throws into the same Catch.
            CType(rpt.FindObject("mmDocumento"), FastReport.TextObject).Text = Me.Text
        Catch
            Select Case My.Settings.idioma
                Case "it-IT"
                    BrirobexComponents.MessageBox.Show("Campos de relátório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "fr-FR"
                    BrirobexComponents.MessageBox.Show("Campos de relátório não encontradoso!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "en-EN"
                    BrirobexComponents.MessageBox.Show("Report filds not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "pt-PT"
                    BrirobexComponents.MessageBox.Show("Campos de relátório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "es-ES"
                    BrirobexComponents.MessageBox.Show("Campos del informe no encuentrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select

            Exit Sub
        End Try
        ' These preview buttons go into FastReport's global Config, so they apply to every report
        ' shown afterwards.
        Config.PreviewSettings.Buttons = PreviewButtons.Print Or PreviewButtons.Open Or PreviewButtons.Save Or PreviewButtons.Email Or PreviewButtons.Find Or PreviewButtons.Zoom Or PreviewButtons.Outline Or PreviewButtons.PageSetup Or PreviewButtons.Edit Or PreviewButtons.Watermark Or PreviewButtons.Navigator Or PreviewButtons.Close Or PreviewButtons.Design
        rpt.Show()
    End Sub

    ''' <summary>
    ''' Column 11 of the selected node holds the numeric code used to fill DOCUMENTO_LN and passed
    ''' to RIsencaoCodeDatabaseRead. A missing node or non-numeric text is silently ignored by the
    ''' empty Catch.
    ''' </summary>
    Private Sub AdvTree1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AdvTree1.SelectedIndexChanged
        Try
            DOCUMENTO_LNTableAdapter.FillByCodSelec(BrirobexDataSet.DOCUMENTO_LN, CLng(AdvTree1.SelectedNode.Cells(11).Text.ToString))
            RIsencaoCodeDatabaseRead(CLng(AdvTree1.SelectedNode.Cells(11).Text.ToString))
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Applies one discount to every tree node by driving the edit controls per node, not by SQL.
    ''' Each node is selected, AdvTree1_Click loads it, the value goes into Desconto_1TextBox and
    ''' ToolStripButton4 is clicked. DoEvents after each step lets the UI handle each action before
    ''' the next step.
    ''' </summary>
    Private Sub btnAdicionaDesconto_Click(sender As Object, e As EventArgs) Handles btnAdicionaDesconto.Click
        ' A result of zero or more from Verifica_Validade_Licensa is treated as an expired licence
        ' and stops here.
        If Val(CStr(Funcoes_Partilhadas.Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

        If AdvTree1.Nodes.Count = 0 Then
            Exit Sub
        End If

        Dim NovoDesconto As String = Nothing
        ' NovoDesconto starts as Nothing, which is not numeric, so the prompt runs at least once
        ' and repeats until a number is typed.
        Do While Not IsNumeric(NovoDesconto)
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Aplicar desconto a todas as linhas." & vbNewLine & "Introduza o valor de desconto a aplicar :"
                Case "fr-FR"
                    msg = "Aplicar desconto a todas as linhas." & vbNewLine & "Introduza o valor de desconto a aplicar :"
                Case "en-EN"
                    msg = "Aplicar desconto a todas as linhas." & vbNewLine & "Introduza o valor de desconto a aplicar :"
                Case "pt-PT"
                    msg = "Aplicar desconto a todas as linhas." & vbNewLine & "Introduza o valor de desconto a aplicar :"
                Case "es-ES"
                    msg = "Aplicar descuento a todas las lineas." & vbNewLine & "Anote el valor del descuento a aplicar :"
            End Select

            NovoDesconto = InputBox(msg, Application.ProductName)
            ' Cancel returns an empty string, which equals Nothing in a VB string comparison, so
            ' cancelling or leaving the box blank ends the command.
            If NovoDesconto = Nothing Then
                Exit Sub
            End If
        Loop
        ' Values above 100 or below zero are rejected. A comma is read as the decimal point, so
        ' "150,5" is checked as 150.5.
        If Val(NovoDesconto.Replace(",", ".")) > 100 OrElse Val(NovoDesconto.Replace(",", ".")) < 0 Then
            BrirobexComponents.MessageBox.Show("Percentagem de desconto inválida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        BrirobexComponents.MessageBox.Show("Após início do procedimento deverá aguardar (sem qualquer interferência) a conclusão do mesmo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ' The navigator and tree are disabled so the user cannot move to another record while the
        ' loop repositions the form.
        DOCUMENTO_CBBindingNavigator.Enabled = False
        AdvTree1.Enabled = False
        System.Windows.Forms.Application.DoEvents()
        ' Loading the first node before the loop puts the form on a known line before processing
        ' starts.
        AdvTree1.SelectedNode = AdvTree1.Nodes(0)
        System.Windows.Forms.Application.DoEvents()
        AdvTree1_Click(Nothing, Nothing)
        System.Windows.Forms.Application.DoEvents()

        Me.PgbGroupedProducts.Minimum = 0
        ' The bar goes from 0 to the node count, and Value is set to i + 1, so it reaches Maximum
        ' on the last node.
        Me.PgbGroupedProducts.Maximum = AdvTree1.Nodes.Count
        Me.PgbGroupedProducts.Value = 0
        Me.PgbGroupedProducts.Visible = True
        Me.TssGroupedProducts.Visible = True
        Me.LblGroupedProducts.Text = "Aplicar Desconto (Aguarde)..."
        Me.LblGroupedProducts.Visible = True
        For i As Integer = 0 To AdvTree1.Nodes.Count - 1
            Me.PgbGroupedProducts.Value = i + 1
            System.Windows.Forms.Application.DoEvents()
            ' Selecting the node and calling AdvTree1_Click by hand loads that line into the bound
            ' controls. Vd1 is checked below to confirm the load worked.
            AdvTree1.SelectedNode = AdvTree1.Nodes(i)
            System.Windows.Forms.Application.DoEvents()
            AdvTree1_Click(Nothing, Nothing)
            System.Windows.Forms.Application.DoEvents()


            ' If Vd1 has no selected value, the line did not load. The loop aborts and restores
            ' the UI, and nodes handled in earlier iterations are not undone here.
            If IsNothing(Vd1.SelectedValue) Then
                BrirobexComponents.MessageBox.Show("Erro ao posicionar na linha #" & i + 1 & "!" & vbNewLine & "Deverá repetir o procedimento.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.PgbGroupedProducts.Visible = False
                Me.TssGroupedProducts.Visible = False
                Me.LblGroupedProducts.Text = ""
                Me.LblGroupedProducts.Visible = False
                DOCUMENTO_CBBindingNavigator.Enabled = True
                AdvTree1.Enabled = True
                Exit Sub
            End If

            ' A blank selected value is treated like a missing one.
            If Vd1.SelectedValue.ToString.Trim.Length = 0 Then
                BrirobexComponents.MessageBox.Show("Erro ao posicionar na linha #" & i + 1 & "!" & vbNewLine & "Deverá repetir o procedimento.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.PgbGroupedProducts.Visible = False
                Me.TssGroupedProducts.Visible = False
                Me.LblGroupedProducts.Text = ""
                Me.LblGroupedProducts.Visible = False
                DOCUMENTO_CBBindingNavigator.Enabled = True
                AdvTree1.Enabled = True
                Exit Sub
            End If

            ' The quantity box's double-click handler is run before the discount is written, so
            ' the edit starts from that handler's state.
            QuantidadeTextBox_MouseDoubleClick(Nothing, Nothing)
            System.Windows.Forms.Application.DoEvents()
            ' Here the decimal point becomes a comma, so 12.5 is written as 12,5. This is the
            ' reverse of the conversion used in the range check.
            Desconto_1TextBox.Text = NovoDesconto.Replace(".", ",")
            System.Windows.Forms.Application.DoEvents()
            ' Clicking ToolStripButton4 applies the edited line before the loop moves to the next
            ' node.
            ToolStripButton4.PerformClick()
            System.Windows.Forms.Application.DoEvents()
        Next
        Me.PgbGroupedProducts.Visible = False
        Me.TssGroupedProducts.Visible = False
        Me.LblGroupedProducts.Text = ""
        Me.LblGroupedProducts.Visible = False
        System.Windows.Forms.Application.DoEvents()

        ' Going back to the first node leaves the form on a loaded line before the controls are
        ' re-enabled.
        AdvTree1.SelectedNode = AdvTree1.Nodes(0)
        System.Windows.Forms.Application.DoEvents()
        AdvTree1_Click(Nothing, Nothing)
        System.Windows.Forms.Application.DoEvents()
        DOCUMENTO_CBBindingNavigator.Enabled = True
        AdvTree1.Enabled = True
        System.Windows.Forms.Application.DoEvents()
        BrirobexComponents.MessageBox.Show("Desconto aplicado a todas as linhas com sucesso!" & vbNewLine & "O Documento vai ser Gravado.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' The save button is clicked so the changed lines are stored, as the preceding message
        ' announces.
        DOCUMENTO_CBBindingNavigatorSaveItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Sets discount VDesco on every DOCUMENTO_LN row of the document in Codigo_AutoTextBox. The
    ''' order of the four UPDATEs matters. Example: PRECO_TOTAL 90, DESCONTOS 10, VDesco 20,
    ''' TAXA_IVA 23. Step one restores the total to 100, step two sets DESCONTOS to 20, step three
    ''' gives 80, step four gives VALOR_IVA 18.40.
    ''' </summary>
    Private Sub Aplica_Desconto_Total_Linha(ByVal VDesco As Double)
        Dim myConnection As SqlConnection = Nothing
        Dim NResult As Integer = 0
        Dim ConString As String
        ConString = My.Settings.BrirobexConnectionString
        Try
            myConnection = New SqlConnection(ConString)
            Dim cmd As New SqlCommand
            ' The same SqlCommand and its @Codigo parameter are reused, so all four statements
            ' touch the same rows.
            cmd.Parameters.AddWithValue("@Codigo", Codigo_AutoTextBox.Text)

            'Aplica o desconto total a linha
            cmd.CommandType = CommandType.Text
            ' Adding the old DESCONTOS back gives the price before any discount, and zeroing
            ' DESCONTO_2 and DESCONTO_3 leaves DESCONTO_1 as the only one. The comma in VDesco's
            ' text becomes a point, so a culture that formats 12.5 as 12,5 still yields valid SQL.
            cmd.CommandText = "UPDATE DOCUMENTO_LN SET DESCONTO_1=" & VDesco.ToString.Replace(",", ".") & ",DESCONTO_2=0,DESCONTO_3=0,PRECO_TOTAL=PRECO_TOTAL+DESCONTOS WHERE CODIGO = @Codigo"
            cmd.Connection = myConnection
            myConnection.Open()
            NResult = cmd.ExecuteNonQuery

            cmd.CommandType = CommandType.Text
            ' This must run after the restore above, so the percentage is taken from the
            ' undiscounted total.
            cmd.CommandText = "UPDATE DOCUMENTO_LN SET DESCONTOS=PRECO_TOTAL*DESCONTO_1/100 WHERE CODIGO = @Codigo"
            cmd.Connection = myConnection
            NResult = cmd.ExecuteNonQuery

            cmd.CommandType = CommandType.Text
            cmd.CommandText = "UPDATE DOCUMENTO_LN SET PRECO_TOTAL=round(PRECO_TOTAL-DESCONTOS,2) WHERE CODIGO = @Codigo"
            cmd.Connection = myConnection
            NResult = cmd.ExecuteNonQuery

            cmd.CommandType = CommandType.Text
            ' VAT is worked out last, from the discounted and rounded total.
            cmd.CommandText = "UPDATE DOCUMENTO_LN SET VALOR_IVA=round(PRECO_TOTAL*TAXA_IVA/100,2) WHERE CODIGO = @Codigo"
            cmd.Connection = myConnection
            NResult = cmd.ExecuteNonQuery
        Catch ex As Exception
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Erro ao aplicar desconto às linhas!"
                Case "fr-FR"
                    msg = "Erro ao aplicar desconto às linhas!"
                Case "en-EN"
                    msg = "Error applying discount!"
                Case "pt-PT"
                    msg = "Erro ao aplicar desconto às linhas!"
                Case "es-ES"
                    msg = "Error al aplicar descuento a las linheas!"
            End Select

            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' 99999 marks failure for the Finally block, which skips the success message and the
            ' reload.
            NResult = 99999
        Finally
            myConnection.Close()
            ' On success the lines are refreshed, the document totals are recalculated from the
            ' document and customer codes, and the lines are reloaded, with errors from that
            ' reload ignored.
            If NResult <> 99999 Then
                Select Case My.Settings.idioma
                    Case "it-IT"
                        msg = "Desconto aplicado às linhas com sucesso!"
                    Case "fr-FR"
                        msg = "Desconto aplicado às linhas com sucesso!"
                    Case "en-EN"
                        msg = "Discount applyed sucefully!"
                    Case "pt-PT"
                        msg = "Desconto aplicado às linhas com sucesso!"
                    Case "es-ES"
                        msg = "Descuento aplicado a las lineas con éxito!"
                End Select

                BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Actualiza_Linhas()

                Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
                Try
                    Carrega_Linhas(Codigo_AutoTextBox.Text)
                Catch
                End Try
            End If
        End Try
    End Sub


End Class
