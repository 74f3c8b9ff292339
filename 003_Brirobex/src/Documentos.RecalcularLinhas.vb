' Recalculates the price of every line of the open document and saves the result, keeping certain
' line fields exactly as they were before. btnCalculaLinhas_Click reads the line ids from
' DOCUMENTO_LN. For each line, it takes a snapshot of the line through the model context and
' narrows DOCUMENTO_LNBindingSource to that line. It then calls Recalcular_Linhas_Documento, which
' works only from the form's controls (product type, codes, prices) and runs the weight, price,
' save and totals steps. After that, the handler re-reads the line and writes the snapshot's
' external-code, order and export fields back over it. The form's controls and the typed dataset
' are the state shared between the two methods, so the filter must be set before each
' recalculation and the dataset refilled after it.
Imports Brirobex.CustomFields

Imports DevComponents.AdvTree

Imports System.ComponentModel

Imports BrirobexComponents

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Entry point for recalculating all lines. Any abort inside the loop leaves the lines
    ''' processed so far already saved, and the form still filtered to the line where it stopped.
    ''' </summary>
    Private Sub btnCalculaLinhas_Click(sender As Object, e As EventArgs) Handles btnCalculaLinhas.Click

        'Verificar Licença:
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            ' The licence check returns a value that Val turns into a number. Zero or any positive
            ' result blocks the operation before the user is even asked to confirm.
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        '*******************************'

        If MessageBox.Show("Vai recalcular o valor das linhas do documento." & vbCrLf &
                           "Dependendo do nº de linhas do documento, esta operação pode demorar alguns minutos." & vbCrLf &
                           " " & vbCrLf &
                           "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        ' Writes one log entry per run, in the form "user : date - time @ window title -
        ' Recalcular linhas de documento <code>". It is written after confirmation but before any
        ' data is read, so a run that later aborts is still logged.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Recalcular linhas de documento " & CodigoTextBox2.Text)

        ' This connection is never opened explicitly. SqlDataAdapter.Fill opens it for the query
        ' and returns it to its closed state afterwards.
        Dim ligacao As String = My.Settings.BrirobexConnectionString
        Dim sqlconn As New SqlClient.SqlConnection(ligacao)

        ' CODIGO is matched against the document header id in Codigo_AutoTextBox, so the result
        ' holds every line of the current document, one row per line.
        Dim da As New SqlClient.SqlDataAdapter("SELECT CODIGO_AUTO,DESCRICAO,LINHA FROM DOCUMENTO_LN WHERE CODIGO = @Codigo", sqlconn)
        da.SelectCommand.Parameters.AddWithValue("@Codigo", Codigo_AutoTextBox.Text)

        Dim ds As New DataSet
        ' The rows are a detached copy taken once at the start. Lines added or removed while the
        ' loop runs do not change which ids are visited.
        da.Fill(ds, "DOCUMENTO_LN")

        ' Selects the first node of AdvTree1 and runs its click handler with no sender or
        ' arguments, so the form shows the same state a user click on that node would give. This
        ' assumes the tree has at least one node.
        AdvTree1.SelectedNode = AdvTree1.Nodes(0)

        ' DoEvents lets pending window messages run between selecting the node and invoking its
        ' handler, and again afterwards, so the form has redrawn before the long loop starts.
        Application.DoEvents()

        AdvTree1_Click(Nothing, Nothing)

        Application.DoEvents()

        ' Each row is handled in three stages: snapshot the saved line, recalculate through the
        ' form, then restore the snapshot fields. A failure in the read or restore stages ends the
        ' whole run, not just that line.
        For Each row As DataRow In ds.Tables("DOCUMENTO_LN").Rows


            ' Reset on every pass, so no line can inherit the previous line's id or snapshot.
            Dim idLinhaDocParaRecalcular As Long = 0
            Dim documentoLn As Model.DocumentoLnTable = Nothing

            'Guarda info linha actual:
            If IsNothing(row("CODIGO_AUTO")) = False Then
                ' A blank CODIGO_AUTO skips the whole read block, leaving the id at 0 and
                ' documentoLn as Nothing for the checks that follow.
                If row("CODIGO_AUTO").ToString().Trim().Length > 0 Then

                    ' IsNumeric rejects text such as "12a" and stops the run with the "invalid"
                    ' message. It accepts forms like "1E30", which then fail the CLng conversion
                    ' below.
                    If IsNumeric(row("CODIGO_AUTO").ToString().Trim()) = False Then
                        MessageBox.Show("Erro ao ler ID de linha de documento (inválido)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    Try
                        ' CLng throws for values outside the Long range, such as "1E30". The Catch
                        ' turns that into 0, which the next check reports as an unreadable id.
                        idLinhaDocParaRecalcular = CLng(row("CODIGO_AUTO").ToString().Trim())
                    Catch ex As Exception
                        idLinhaDocParaRecalcular = 0
                    End Try

                    ' Zero is treated as "no id", whether it came from a failed conversion or from
                    ' a stored value of 0.
                    If idLinhaDocParaRecalcular = 0 Then
                        MessageBox.Show("Erro ao ler ID de linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    ' Builds the model record for this line id on the form's shared model context.
                    ' Refresh loads its current values and returns False if the line could not be
                    ' read. This object is the snapshot used later to restore fields.
                    documentoLn = New Model.DocumentoLnTable(Me._modelContext, idLinhaDocParaRecalcular, Nothing)
                    If documentoLn.Refresh() = False Then
                        MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If
                End If
            End If

            'Linhas com centro de custo do cliente não devem ser recalculadas:
            If IsNothing(documentoLn.CodigoExternoClienteCbId) = False Then
                ' A line that has a nonzero client cost-centre id is left untouched. Continue For
                ' skips the filter, the recalculation and the restore. A null id or an id of 0
                ' lets the line be recalculated.
                If documentoLn.CodigoExternoClienteCbId.Value <> 0 Then
                    Continue For
                End If
            End If

            ' The id was checked to be numeric above, so the filter is a plain numeric comparison
            ' such as "CODIGO_AUTO = 1542". This narrows the binding source to the one line before
            ' the recalculation reads the form's controls.
            DOCUMENTO_LNBindingSource.Filter = "CODIGO_AUTO = " & row("CODIGO_AUTO").ToString()

            ' Runs the recalculation for the line the binding source now shows. It returns
            ' nothing, so if it stops on an invalid code, the loop still goes on to the restore
            ' step and to the next row.
            Recalcular_Linhas_Documento()

            ' Refills the typed dataset with all lines of the document after the recalculation has
            ' saved, so the next iteration filters over current data rather than the values loaded
            ' before this line changed.
            DOCUMENTO_LNTableAdapter.FillLinhasDoc(BrirobexDataSet.DOCUMENTO_LN, Codigo_AutoTextBox.Text)

            'Reversão de alterações à linha:
            Dim ln As New Model.DocumentoLnTable(Me._modelContext, idLinhaDocParaRecalcular, Nothing)
            ' Reads the line again after it has been recalculated and saved, and copies the listed
            ' fields from the snapshot taken before recalculation. Any change the recalculation
            ' made to these columns is undone, while the new prices and quantities are kept.
            If ln.Refresh() = False Then
                MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ln.CodigoExternoClienteCbId = documentoLn.CodigoExternoClienteCbId
            ln.CodigoExternoClienteCbCode = documentoLn.CodigoExternoClienteCbCode
            ln.LineOrder = documentoLn.LineOrder
            ln.Export_FTA = documentoLn.Export_FTA
            ln.CodFTA = documentoLn.CodFTA
            ln.Export_NTCA = documentoLn.Export_NTCA
            ln.CodNTCA = documentoLn.CodNTCA

            ' The three grouped external code header fields are restored as a set, together with
            ' the cost-centre, order and export fields above.
            ln.GroupedExternalCodeHeaderId = documentoLn.GroupedExternalCodeHeaderId
            ln.GroupedExternalCodeHeaderCode = documentoLn.GroupedExternalCodeHeaderCode
            ln.GroupedExternalCodeHeaderQuantity = documentoLn.GroupedExternalCodeHeaderQuantity

            ' Save is given the names of exactly the properties assigned above. If it returns
            ' False, the model context's transaction is rolled back and the run stops with the
            ' remaining lines unprocessed.
            If ln.Save("CodigoExternoClienteCbId",
                       "CodigoExternoClienteCbCode",
                       "LineOrder",
                       "Export_FTA",
                       "CodFTA",
                       "Export_NTCA",
                       "CodNTCA",
                       "GroupedExternalCodeHeaderId",
                       "GroupedExternalCodeHeaderCode",
                       "GroupedExternalCodeHeaderQuantity") = False Then
                _modelContext.RollbackTransaction()
                MessageBox.Show("Erro ao gravar linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

        Next

        ' Removing the filter after the loop makes the binding source show every line again before
        ' the final reload.
        DOCUMENTO_LNBindingSource.Filter = Nothing

        ' This reload runs once after all lines are done. Actualiza_Indice_Linhas and
        ' Actualiza_Linhas then work on the complete, current set of lines.
        DOCUMENTO_LNTableAdapter.FillLinhasDoc(BrirobexDataSet.DOCUMENTO_LN, Codigo_AutoTextBox.Text)

        Actualiza_Indice_Linhas()

        Actualiza_Linhas()

        ' Simulates a click on ToolStripButton4, so its handler runs as the last refresh step
        ' before the completion message.
        ToolStripButton4.PerformClick()

        MessageBox.Show("Operação de recálculo das linhas terminada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Recalculates the single line currently shown on the form. It reads the product type from
    ''' TpProdTextBox and picks one of four branches: VS, VD, VT or PC. Each branch checks that
    ''' every product code the type needs is valid, then runs the same fixed sequence: weight/area,
    ''' base price, work items (except PC), final price, save the line, document totals, and save
    ''' totals. Any invalid code shows a message and leaves without saving anything.
    ''' </summary>
    Private Sub Recalcular_Linhas_Documento()

        ' One flag per product code. VS and PC use only ValidoVd1, VD uses the first three, and VT
        ' uses all five.
        Dim ValidoVd1 As Boolean = False
        Dim ValidoCx1 As Boolean = False
        Dim ValidoVd2 As Boolean = False
        Dim ValidoCx2 As Boolean = False
        Dim ValidoVd3 As Boolean = False

        Dim TipoProduto As String = String.Empty

        ' The branch below is chosen by exact, case-sensitive text. Any value other than "VS",
        ' "VD", "VT" or "PC" runs no calculation, but the save buttons at the end are still
        ' enabled.
        TipoProduto = TpProdTextBox.Text

        ' Single quotes are stripped from the reference and notes fields before anything
        ' downstream reads them. For example, "Obra D'Ouro" becomes "Obra DOuro".
        ReferenciaTextBox.Text = ReferenciaTextBox.Text.Replace("'", "")
        notasTextBox.Text = notasTextBox.Text.Replace("'", "")

        'Verifica se existe escolhido a Primeira Linha, Caso negativo não avança e fica pendurado sem linha.
        If IsNothing(Vd1.SelectedValue) Then
            Escreve_Log("Sem Linha!")
            MessageBox.Show("Linha não Selecionada. Selecione a Primeira Linha e Refaça o Processo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            ' The log records the selected code and the line number, so each recalculated line can
            ' be traced in the log.
            Escreve_Log(Vd1.SelectedValue.ToString.Trim & " - " & LinhaTextBox.Text.Trim)
        End If

        'Se o Código não existir, irá procurar na bd para recarregar o código, 
        'Caso não haja não faz nada e vai-se processar a linha vazio e o sistema irá acusar..
        If Vd1.SelectedValue.ToString.Trim.Length = 0 Then
            ' An empty selected value is recovered from the saved line, using Cod_Prod looked up
            ' by the line id in Codigo_AutoTextBox2 (not the header id in Codigo_AutoTextBox).
            ' Only when the query reports success and returns a value are both Text and
            ' SelectedValue set. Otherwise the combo stays empty and fails validation below.
            Dim Sql_ConsultaCódigo1 As String = "SELECT TOP 1 Cod_Prod FROM Documento_Ln WHERE Codigo_Auto = @Codigo_Auto"
            Dim sqlParameters1 = New Dictionary(Of SqlClient.SqlParameter, Object)
            sqlParameters1.Add(New SqlClient.SqlParameter("@Codigo_Auto", SqlDbType.BigInt), Codigo_AutoTextBox2.Text)

            Dim sucesso As Boolean = False
            ' The sucesso flag is read after the call to tell a failed query apart from a query
            ' that succeeded. The value is also checked for Nothing before use.
            Dim valVd1 As Object = Me._modelContext.ExecuteScalar(Sql_ConsultaCódigo1, sqlParameters1, sucesso)

            'Verifica se Codigo Encontrado
            If sucesso AndAlso Not IsNothing(valVd1) Then
                Vd1.Text = valVd1.ToString
                Vd1.SelectedValue = valVd1.ToString
            End If

        End If


        'Verificar qual é o tipo de prod, para saber quantos códigos existem escolhidos:

        Select Case TipoProduto

            ' Single glass needs only the first product code.
            Case "VS" ' VD - Vidro Simples


                'Verifica a Validade do código Vd.
                Vd1.Text = Vd1.Text.ToUpper

                ' Validation uses SelectedValue, while the line above only uppercases the
                ' displayed Text.
                ValidoVd1 = Verifica_Codigo_Valido(Vd1.SelectedValue)

                If ValidoVd1 Then

                    'Get_Codigo - Vidro Válido. Continua.
                    '********************************************

                    'Verificar se realiza ou não Arredondamento para Cima:
                    'Calcular Área:

                    If Get_Arredonda_CM() = True Then
                        ' Get_Arredonda_CM decides which weight/area routine is used: the
                        ' rounding-up variant or the plain one. Both run before pricing, so the
                        ' price steps see the area just computed.
                        Calcula_Peso_ARRCM()
                    Else
                        Calcula_Peso()
                    End If
                    '*****************

                    If PrecoManualCheckBox.Checked = False Then

                        'Verifica Preço e Agravamentos da Venda:
                        Verifica_Preco_Base_MAIS_Agravamentos()

                    Else

                        'Verifica Preço Manual
                        Verifica_Preco_Base_MAIS_Agravamentos_PManual(PrecoBaseTextBox.Text)

                    End If

                    'Grava Trabalhos:
                    Actualiza_Preco_Trabalhos(TipoProduto, Codigo_AutoTextBox2.Text)

                    'Calcular Preço:
                    CalcularPreco()


                    '####################################################################
                    'Grava Trabalhos e Outros Custos nas Tabelas de Documentos:
                    'Adiciona Também o Produto e Introduzir as Áreas Calculadas e os Kg´s respectivos.

                    GravaLinha()

                    '####################################################################


                    '####################################################################
                    'TOTAIS DO DOCUMENTO

                    Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)

                    '####################################################################

                    '####################################################################
                    'Habilita o treeview:
                    AdvTree1.Enabled = True

                    '####################################################################

                    '####################################################################
                    'Dehabilita Alteração do Preço/m²
                    Preco_M2TextBox.ReadOnly = True

                    '####################################################################

                Else

                    ' The message depends on the idioma setting. "en-EN" shows English, while
                    ' "it-IT", "fr-FR" and "pt-PT" all show the Portuguese text. Any other value
                    ' shows no message, but the method still exits.
                    Select Case My.Settings.idioma

                        Case "it-IT"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "fr-FR"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "en-EN"

                            MessageBox.Show("Invalid product code!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "pt-PT"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    End Select

                    ' Leaving here skips Grava_Totais and the re-enabling of the save buttons at
                    ' the end, so nothing for this line is saved.
                    Exit Sub

                End If

                'Grava Totais:
                Grava_Totais()
                
                '###########################################################################################

            Case "VD" 'Vidro Duplo

                'Validar Produtos: 
                'Verificar o valor da Caixa:
                If Cx1.Text.Trim.Length = 0 Then
                    '###########################################################################################

                    Dim Sql_ConsultaCaixa As String = "SELECT TOP 1 CaixaDp FROM Documento_Ln WHERE Codigo_Auto = @Codigo_Auto"
                    ' Double glass: an empty spacer box field is refilled from the CaixaDp column
                    ' of the saved line, looked up by the line id. Only Text is assigned here,
                    ' unlike the product-code lookups, which also set SelectedValue.
                    Dim sqlParameters1 = New Dictionary(Of SqlClient.SqlParameter, Object)
                    sqlParameters1.Add(New SqlClient.SqlParameter("@Codigo_Auto", SqlDbType.BigInt), Codigo_AutoTextBox2.Text)

                    Dim sucesso As Boolean = False
                    Dim valVd1 As Object = Me._modelContext.ExecuteScalar(Sql_ConsultaCaixa, sqlParameters1, sucesso)

                    'Verifica se Codigo Encontrado
                    If sucesso AndAlso Not IsNothing(valVd1) Then
                        Cx1.Text = valVd1.ToString
                    End If

                End If

                ' The second glass code is refilled from Cod_Prod_Dp when the combo has no
                ' selection or a blank one. The OrElse guard avoids calling ToString on Nothing.
                If IsNothing(Vd2.SelectedValue) OrElse Vd2.SelectedValue.ToString.Trim.Length = 0 Then

                    Dim Sql_ConsultaCódigo1 As String = "SELECT TOP 1 Cod_Prod_Dp FROM Documento_Ln WHERE Codigo_Auto = @Codigo_Auto"
                    Dim sqlParameters1 = New Dictionary(Of SqlClient.SqlParameter, Object)
                    sqlParameters1.Add(New SqlClient.SqlParameter("@Codigo_Auto", SqlDbType.BigInt), Codigo_AutoTextBox2.Text)

                    Dim sucesso As Boolean = False
                    Dim valVd1 As Object = Me._modelContext.ExecuteScalar(Sql_ConsultaCódigo1, sqlParameters1, sucesso)

                    'Verifica se Codigo Encontrado
                    If sucesso AndAlso Not IsNothing(valVd1) Then
                        Vd2.Text = valVd1.ToString
                        Vd2.SelectedValue = valVd1.ToString
                    End If


                End If

                ' Tem que ser executado antes da verificação
                Vd1.Text = Vd1.Text.ToUpper
                ' Uppercasing follows the database fallbacks, so recovered codes are uppercased
                ' too before validation.
                Cx1.Text = Cx1.Text.ToUpper
                Vd2.Text = Vd2.Text.ToUpper

                '#####################################################
                ValidoVd1 = Verifica_Codigo_Valido(Vd1.SelectedValue)
                ' All three checks always run, because non-short-circuit And is used on the flags
                ' below. The line is priced only when every one of them is True.
                ValidoCx1 = Verifica_Codigo_Valido(Cx1.SelectedValue)
                ValidoVd2 = Verifica_Codigo_Valido(Vd2.SelectedValue)
                '#####################################################

                If ValidoVd1 And ValidoCx1 And ValidoVd2 Then

                    'Get_Codigo - Vidro Válido. Continua.
                    '********************************************


                    'Verificar se realiza ou não Arredondamento para Cima:
                    'Calcular Área:

                    If Get_Arredonda_CM() = True Then
                        Calcula_Peso_ARRCM()
                    Else
                        Calcula_Peso()
                    End If
                    '*****************

                    If PrecoManualCheckBox.Checked = False Then

                        'Verifica Preço e Agravamentos da Venda:
                        Verifica_Preco_Base_MAIS_Agravamentos()

                    Else

                        'Verifica Preço Manual
                        Verifica_Preco_Base_MAIS_Agravamentos_PManual(PrecoBaseTextBox.Text)

                    End If

                    'Grava Trabalhos:
                    Actualiza_Preco_Trabalhos(TipoProduto, Codigo_AutoTextBox2.Text)

                    'Calcular Preço:
                    CalcularPreco()

                    '####################################################################
                    'Grava Trabalhos e Outros Custos nas Tabelas de Documentos:
                    'Adiciona Também o Produto e Introduzir as Áreas Calculadas e os Kg´s respectivos.

                    GravaLinha()

                    '####################################################################

                    '####################################################################
                    'TOTAIS DO DOCUMENTO

                    Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)

                    '####################################################################

                    '####################################################################
                    'Habilita o treeview:
                    AdvTree1.Enabled = True

                    '####################################################################

                    '####################################################################
                    'Dehabilita Alteração do Preço/m²
                    Preco_M2TextBox.ReadOnly = True

                    '####################################################################

                Else

                    ' Same language handling as in the single-glass branch: only "en-EN" gets
                    ' English, and unknown settings show nothing.
                    Select Case My.Settings.idioma

                        Case "it-IT"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "fr-FR"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "en-EN"

                            MessageBox.Show("Invalid product code!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "pt-PT"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    End Select

                    ' An invalid code in any of the three fields stops here without saving or
                    ' totalling.
                    Exit Sub

                End If

                'Grava Totais:
                Grava_Totais()

                '###########################################################################################

            Case "VT" 'Vidro Triplo

                '#####################################################

                'Validar Produtos: 
                'Verificar o valor da Caixa:
                If Cx1.Text.Trim.Length = 0 Then

                    ' Triple glass repeats the double-glass fallbacks for the first box and second
                    ' glass, using CaixaDp and Cod_Prod_Dp, and then adds the third-layer fields.
                    Dim Sql_ConsultaCaixa As String = "SELECT TOP 1 CaixaDp FROM Documento_Ln WHERE Codigo_Auto = @Codigo_Auto"
                    Dim sqlParameters1 = New Dictionary(Of SqlClient.SqlParameter, Object)
                    sqlParameters1.Add(New SqlClient.SqlParameter("@Codigo_Auto", SqlDbType.BigInt), Codigo_AutoTextBox2.Text)

                    Dim sucesso As Boolean = False
                    Dim valVd1 As Object = Me._modelContext.ExecuteScalar(Sql_ConsultaCaixa, sqlParameters1, sucesso)

                    'Verifica se Codigo Encontrado
                    If sucesso AndAlso Not IsNothing(valVd1) Then
                        Cx1.Text = valVd1.ToString
                    End If

                End If

                If IsNothing(Vd2.SelectedValue) OrElse Vd2.SelectedValue.ToString.Trim.Length = 0 Then

                    Dim Sql_ConsultaCódigo1 As String = "SELECT TOP 1 Cod_Prod_Dp FROM Documento_Ln WHERE Codigo_Auto = @Codigo_Auto"
                    Dim sqlParameters1 = New Dictionary(Of SqlClient.SqlParameter, Object)
                    sqlParameters1.Add(New SqlClient.SqlParameter("@Codigo_Auto", SqlDbType.BigInt), Codigo_AutoTextBox2.Text)

                    Dim sucesso As Boolean = False
                    Dim valVd1 As Object = Me._modelContext.ExecuteScalar(Sql_ConsultaCódigo1, sqlParameters1, sucesso)

                    If sucesso AndAlso Not IsNothing(valVd1) Then
                        'Verifica se Codigo Encontrado
                        Vd2.Text = valVd1.ToString
                        Vd2.SelectedValue = valVd1.ToString
                    End If

                End If


                If Cx2.Text.Trim.Length = 0 Then

                    ' The second box comes from the CaixaTrp column. Like the first box, only its
                    ' Text is set.
                    Dim Sql_ConsultaCaixa As String = "SELECT TOP 1 CaixaTrp FROM Documento_Ln WHERE Codigo_Auto = @Codigo_Auto"
                    Dim sqlParameters1 = New Dictionary(Of SqlClient.SqlParameter, Object)
                    sqlParameters1.Add(New SqlClient.SqlParameter("@Codigo_Auto", SqlDbType.BigInt), Codigo_AutoTextBox2.Text)

                    Dim sucesso As Boolean = False
                    Dim valVd1 As Object = Me._modelContext.ExecuteScalar(Sql_ConsultaCaixa, sqlParameters1, sucesso)

                    If sucesso AndAlso Not IsNothing(valVd1) Then
                        'Verifica se Codigo Encontrado
                        Cx2.Text = valVd1.ToString
                    End If

                End If

                If IsNothing(Vd3.SelectedValue) OrElse Vd3.SelectedValue.ToString.Trim.Length = 0 Then

                    ' The third glass code comes from Cod_Prod_Trp and, when found, sets both Text
                    ' and SelectedValue.
                    Dim Sql_ConsultaCódigo1 As String = "SELECT TOP 1 Cod_Prod_Trp FROM Documento_Ln WHERE Codigo_Auto = @Codigo_Auto"
                    Dim sqlParameters1 = New Dictionary(Of SqlClient.SqlParameter, Object)
                    sqlParameters1.Add(New SqlClient.SqlParameter("@Codigo_Auto", SqlDbType.BigInt), Codigo_AutoTextBox2.Text)

                    Dim sucesso As Boolean = False
                    Dim valVd1 As Object = Me._modelContext.ExecuteScalar(Sql_ConsultaCódigo1, sqlParameters1, sucesso)

                    If sucesso AndAlso Not IsNothing(valVd1) Then
                        'Verifica se Codigo Encontrado
                        Vd3.Text = valVd1.ToString
                        Vd3.SelectedValue = valVd1.ToString
                    End If
                End If

                ' All five fields are uppercased after the fallbacks and before validation, in the
                ' same order the checks run.
                Vd1.Text = Vd1.Text.ToUpper
                Cx1.Text = Cx1.Text.ToUpper
                Vd2.Text = Vd2.Text.ToUpper
                Cx2.Text = Cx2.Text.ToUpper
                Vd3.Text = Vd3.Text.ToUpper

                '#####################################################

                ValidoVd1 = Verifica_Codigo_Valido(Vd1.SelectedValue)
                ValidoCx1 = Verifica_Codigo_Valido(Cx1.SelectedValue)
                ValidoVd2 = Verifica_Codigo_Valido(Vd2.SelectedValue)
                ValidoCx2 = Verifica_Codigo_Valido(Cx2.SelectedValue)
                ValidoVd3 = Verifica_Codigo_Valido(Vd3.SelectedValue)

                ' Pricing requires all five codes to be valid. A single invalid glass or box code
                ' sends control to the message branch.
                If ValidoVd1 And ValidoCx1 And ValidoVd2 And ValidoCx2 And ValidoVd3 Then

                    'Get_Codigo - Vidro Válido. Continua.
                    '********************************************

                    'Verificar se realiza ou não Arredondamento para Cima:
                    'Calcular Área:

                    If Get_Arredonda_CM() = True Then
                        Calcula_Peso_ARRCM()
                    Else
                        Calcula_Peso()
                    End If
                    '*****************

                    If PrecoManualCheckBox.Checked = False Then

                        'Verifica Preço e Agravamentos da Venda:
                        Verifica_Preco_Base_MAIS_Agravamentos()

                    Else

                        'Verifica Preço Manual
                        Verifica_Preco_Base_MAIS_Agravamentos_PManual(PrecoBaseTextBox.Text)

                    End If

                    'Grava Trabalhos:
                    Actualiza_Preco_Trabalhos(TipoProduto, Codigo_AutoTextBox2.Text)

                    'Calcular Preço:
                    CalcularPreco()

                    '####################################################################
                    'Grava Trabalhos e Outros Custos nas Tabelas de Documentos:
                    'Adiciona Também o Produto e Introduzir as Áreas Calculadas e os Kg´s respectivos.

                    GravaLinha()

                    '####################################################################

                    '####################################################################
                    'TOTAIS DO DOCUMENTO

                    Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)

                    '####################################################################


                    '####################################################################
                    'Habilita o treeview:
                    AdvTree1.Enabled = True

                    '####################################################################

                    '####################################################################
                    'Dehabilita Alteração do Preço/m²
                    Preco_M2TextBox.ReadOnly = True

                    '####################################################################

                Else

                    ' Same language-dependent message as the other branches.
                    Select Case My.Settings.idioma

                        Case "it-IT"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "fr-FR"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "en-EN"

                            MessageBox.Show("Invalid product code!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "pt-PT"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    End Select

                    ' Leaving here skips Grava_Totais and the save-button re-enabling, as in the
                    ' other branches.
                    Exit Sub

                End If

                'Grava Totais:
                Grava_Totais()

                '###########################################################################################


            Case "PC" 'Produtos Cálculo

                ' Calculated products validate only the first code. Unlike the glass types, the
                ' Text is not uppercased first. In this branch the manual price is taken from
                ' Preco_M2TextBox rather than PrecoBaseTextBox.
                ValidoVd1 = Verifica_Codigo_Valido(Vd1.SelectedValue)

                If ValidoVd1 Then

                    'Get_Codigo - Vidro Válido. Continua.
                    '********************************************

                    'Verificar se realiza ou não Arredondamento para Cima:
                    'Calcular Área:

                    If Get_Arredonda_CM() = True Then
                        ' Same rounding choice as the other branches. No Actualiza_Preco_Trabalhos
                        ' call follows in this branch, so CalcularPreco runs straight after the
                        ' base price.
                        Calcula_Peso_ARRCM()
                    Else
                        Calcula_Peso()
                    End If
                    '*****************

                    If PrecoManualCheckBox.Checked = False Then

                        'Verifica Preço e Agravamentos da Venda:
                        Verifica_Preco_Base_MAIS_Agravamentos()

                    Else

                        'Verifica Preço Manual
                        Verifica_Preco_Base_MAIS_Agravamentos_PManual(Preco_M2TextBox.Text)

                    End If


                    'Calcular Preço:
                    CalcularPreco()


                    '####################################################################
                    'Grava Trabalhos e Outros Custos nas Tabelas de Documentos:
                    'Adiciona Também o Produto e Introduzir as Áreas Calculadas e os Kg´s respectivos.

                    GravaLinha()

                    '####################################################################


                    '####################################################################
                    'TOTAIS DO DOCUMENTO

                    Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)

                    '####################################################################

                    '####################################################################
                    'Habilita o treeview:
                    AdvTree1.Enabled = True

                    '####################################################################

                    '####################################################################
                    'Dehabilita Alteração do Preço/m²
                    Preco_M2TextBox.ReadOnly = True

                    '####################################################################

                Else

                    ' Language handling matches the other branches.
                    Select Case My.Settings.idioma

                        Case "it-IT"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "fr-FR"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "en-EN"

                            MessageBox.Show("Invalid product code!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        Case "pt-PT"

                            MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    End Select

                    ' Leaving here skips totals and the final button re-enabling.
                    Exit Sub

                End If

                'Grava Totais:
                Grava_Totais()

                '###########################################################################################


        End Select

        '###########################################################################################

        'Activa Save Button
        DOCUMENTO_CBBindingNavigatorSaveItem.Enabled = True
        ' Reached after any valid branch, or when the product type matched no branch. Every
        ' invalid-code path has already exited, so the save buttons are enabled only in those two
        ' cases.
        ToolStripButton3.Enabled = True

    End Sub
End Class
