' Finishes editing one line of the Documentos form and lets the user override the price of a
' single work on that line. Termina_Grava_Linha takes the line type from TProd (new line) or
' TpProdTextBox (existing line) and checks the glass and spacer codes that type needs. It then
' recalculates weight and base price, recalculates work values if the size changed, computes the
' price, saves the line and refreshes and stores the document totals, in that order. The
' work-price menu handler passes several checks, asks for a value, and can keep it in the LWorks
' array. It writes the value through Actualiza_Valor_Trabalho to the work table of the glass
' chosen by AVidro, then recomputes by clicking ToolStripButton4.
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up TIPOTR for a transformation code, restricted to the price table of the client in
    ''' Cod_ClienteTextBox, and returns it uppercased; apostrophes in both values are doubled so the
    ''' SQL literals stay intact. The function has no As clause, so callers receive an Object.
    ''' </summary>
    Private Function Get_Tipo_Transformação(ByVal CodTR As String)
        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT TIPOTR FROM NEW_TRANSFORM_CB WHERE CODIGO = '" & Replace(CodTR, "'", "''") & "'  AND ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "')", "", "Erro ao verificar tipo de transformação!", "").ToUpper
    End Function

    ''' <summary>
    ''' Checks and saves the line being edited, branching on the line type; any failed code check
    ''' shows a message and returns before anything is saved or the save buttons are re-enabled.
    ''' </summary>
    Private Sub Termina_Grava_Linha()
        ' The log entry is written before any validation, so it is recorded even when the save is
        ' abandoned further down.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - Grava linha" & " - " & CodigoTextBox2.Text)
        ' Validity flags for Vd1, Cx1, Vd2 and Cx2 respectively; the third glass gets its own flag
        ' in the VT branch.
        Dim Eh, Ew, Ed, Er As Boolean
        Eh = False
        Ew = False
        Ed = False
        Er = False
        Dim TpTemp As String = String.Empty
        ' A new line takes its type from TProd and shows it in TpProdTextBox; an existing line
        ' already holds its stored type in that text box.
        If NovoPedido Then
            TpProdTextBox.Text = TProd
            TpTemp = TProd
        Else
            TpTemp = TpProdTextBox.Text
        End If
        ' The exemption combo and its unlock button are disabled as soon as saving starts, even if
        ' validation then fails and the Sub exits.
        RIsencaoComboBox.Enabled = False
        BtnRIsencaoUnlock.Enabled = False
        ' Apostrophes are removed rather than escaped, so a reference typed as D'Ouro is saved as
        ' DOuro.
        ReferenciaTextBox.Text = ReferenciaTextBox.Text.Replace("'", "")
        NotasTextBox.Text = NotasTextBox.Text.Replace("'", "")
        ' A type other than VS, VD, VT or PC skips all saving but still falls through to re-enable
        ' the save buttons at the end.
        Select Case TpTemp
            Case "VS"
                ' Only the displayed text is uppercased; validation uses SelectedValue, so the
                ' check depends on what the combo has bound, not on the typed text.
                Vd1.Text = Vd1.Text.ToUpper
                Eh = Verifica_Codigo_Valido(Vd1.SelectedValue)
                If Eh Then
                    ' Get_Arredonda_CM chooses between the two weight calculations.
                    If Get_Arredonda_CM() = True Then
                        Calcula_Peso_ARRCM()
                    Else
                        Calcula_Peso()
                    End If
                    ' When the price is manual, the value typed in Preco_M2TextBox is handed to
                    ' the price routine instead of letting it look up the base price.
                    If PrecoManualCheckBox.Checked = False Then
                        Verifica_Preco_Base_MAIS_Agravamentos()
                    Else
                        Verifica_Preco_Base_MAIS_Agravamentos_PManual(Preco_M2TextBox.Text)
                    End If
                    ' Work values are recalculated only for an existing line whose width or height
                    ' text differs from EditLargura or EditAltura; new lines and unchanged sizes
                    ' skip this step.
                    If (Not NovoPedido) AndAlso ((EditLargura <> LarguraTextBox.Text) Or (EditAltura <> AlturaTextBox.Text)) Then
                        Actualiza_Valor_Trabalhos(TpTemp, Codigo_AutoTextBox2.Text)
                    End If
                    ' The price is computed after weight and base price are set, the line is saved
                    ' after that, and the document totals are computed only afterwards so they
                    ' include the saved line.
                    CalcularPreco()
                    GravaLinha()
                    Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
                    ' After a successful save the tree is usable again and the price box goes back
                    ' to read-only.
                    AdvTree1.Enabled = True
                    Preco_M2TextBox.ReadOnly = True
                Else
                    ' An idioma outside these five shows no message at all, but the Sub still
                    ' exits below.
                    Select Case My.Settings.idioma
                        Case "it-IT"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "fr-FR"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "en-EN"
                            BrirobexComponents.MessageBox.Show("Invalid product code!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "pt-PT"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "es-ES"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                    End Select
                    ' Returning here leaves the save buttons as they were and skips Grava_Totais.
                    Exit Sub
                End If
                ' Stores the totals just computed by Calcula_Totais_Documento.
                Grava_Totais()
            ' Two-glass lines need Vd1, Cx1 and Vd2 to be valid; all three checks run before the
            ' combined test.
            Case "VD"
                Vd1.Text = Vd1.Text.ToUpper
                Cx1.Text = Cx1.Text.ToUpper
                Vd2.Text = Vd2.Text.ToUpper
                Eh = Verifica_Codigo_Valido(Vd1.SelectedValue)
                Ew = Verifica_Codigo_Valido(Cx1.SelectedValue)
                Ed = Verifica_Codigo_Valido(Vd2.SelectedValue)
                If (Eh) And (Ew) And (Ed) Then
                    If Get_Arredonda_CM() = True Then
                        Calcula_Peso_ARRCM()
                    Else
                        Calcula_Peso()
                    End If
                    If PrecoManualCheckBox.Checked = False Then
                        Verifica_Preco_Base_MAIS_Agravamentos()
                    Else
                        Verifica_Preco_Base_MAIS_Agravamentos_PManual(Preco_M2TextBox.Text)
                    End If
                    If (Not NovoPedido) AndAlso ((EditLargura <> LarguraTextBox.Text) Or (EditAltura <> AlturaTextBox.Text)) Then
                        Actualiza_Valor_Trabalhos(TpTemp, Codigo_AutoTextBox2.Text)
                    End If
                    CalcularPreco()
                    GravaLinha()
                    Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
                    AdvTree1.Enabled = True
                    Preco_M2TextBox.ReadOnly = True
                Else
                    Select Case My.Settings.idioma
                        Case "it-IT"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "fr-FR"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "en-EN"
                            BrirobexComponents.MessageBox.Show("Invalid product code!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "pt-PT"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "es-ES"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                    End Select
                    Exit Sub
                End If
                Grava_Totais()
            ' Three-glass lines need all five components, Vd1, Cx1, Vd2, Cx2 and Vd3, to be valid.
            Case "VT"
                Vd1.Text = Vd1.Text.ToUpper
                Cx1.Text = Cx1.Text.ToUpper
                Vd2.Text = Vd2.Text.ToUpper
                Cx2.Text = Cx2.Text.ToUpper
                Vd3.Text = Vd3.Text.ToUpper
                Eh = Verifica_Codigo_Valido(Vd1.SelectedValue)
                Ew = Verifica_Codigo_Valido(Cx1.SelectedValue)
                Ed = Verifica_Codigo_Valido(Vd2.SelectedValue)
                Er = Verifica_Codigo_Valido(Cx2.SelectedValue)
                Dim Eb As Boolean = Verifica_Codigo_Valido(Vd3.SelectedValue)
                If (Eh) And (Ew) And (Ed) And (Er) And (Eb) Then
                    If Get_Arredonda_CM() = True Then
                        Calcula_Peso_ARRCM()
                    Else
                        Calcula_Peso()
                    End If
                    If PrecoManualCheckBox.Checked = False Then
                        Verifica_Preco_Base_MAIS_Agravamentos()
                    Else
                        Verifica_Preco_Base_MAIS_Agravamentos_PManual(Preco_M2TextBox.Text)
                    End If
                    If (Not NovoPedido) AndAlso ((EditLargura <> LarguraTextBox.Text) Or (EditAltura <> AlturaTextBox.Text)) Then
                        Actualiza_Valor_Trabalhos(TpTemp, Codigo_AutoTextBox2.Text)
                    End If
                    CalcularPreco()
                    GravaLinha()
                    Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
                    AdvTree1.Enabled = True
                    Preco_M2TextBox.ReadOnly = True
                Else
                    Select Case My.Settings.idioma
                        Case "it-IT"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "fr-FR"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "en-EN"
                            BrirobexComponents.MessageBox.Show("Invalid product code!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "pt-PT"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "es-ES"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                    End Select
                    Exit Sub
                End If
                Grava_Totais()
            ' Unlike the glass types, PC does not uppercase Vd1 and never recalculates work values
            ' when the size changes.
            Case "PC"
                Eh = Verifica_Codigo_Valido(Vd1.SelectedValue)
                If (Eh) Then
                    If Get_Arredonda_CM() = True Then
                        Calcula_Peso_ARRCM()
                    Else
                        Calcula_Peso()
                    End If
                    If PrecoManualCheckBox.Checked = False Then
                        Verifica_Preco_Base_MAIS_Agravamentos()
                    Else
                        Verifica_Preco_Base_MAIS_Agravamentos_PManual(Preco_M2TextBox.Text)
                    End If
                    CalcularPreco()
                    GravaLinha()
                    Calcula_Totais_Documento(Codigo_AutoTextBox.Text, Cod_ClienteTextBox.Text)
                    AdvTree1.Enabled = True
                    Preco_M2TextBox.ReadOnly = True
                Else
                    Select Case My.Settings.idioma
                        Case "it-IT"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "fr-FR"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "en-EN"
                            BrirobexComponents.MessageBox.Show("Invalid product code!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "pt-PT"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                        Case "es-ES"
                            BrirobexComponents.MessageBox.Show("Código de produto inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Select
                    End Select
                    Exit Sub
                End If
                Grava_Totais()
        End Select
        ' Reached only after a successful save or when the type matched no case; each failed check
        ' has already returned.
        DOCUMENTO_CBBindingNavigatorSaveItem.Enabled = True
        ToolStripButton3.Enabled = True
    End Sub

    ''' <summary>
    ''' Lets the user type a new price for the work selected in AdvTree1 on the current line, then
    ''' recomputes the line.
    ''' </summary>
    Private Sub ValorDoTrabalhoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValorDoTrabalhoToolStripMenuItem.Click

        Dim VarCodTr As String
        Dim VarLinhaID As String

        ' The licence result is converted to a number; zero or any positive value stops the edit
        ' with the expiry message, and only a negative value lets it continue.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If

        ' An issued document cannot be changed; this handler returns without showing anything
        ' itself.
        If isDocumentIssued(CLng(Codigo_AutoTextBox.Text)) Then
            Exit Sub
        End If

        ' An empty line code gives id 0; a non-blank value is parsed with CLng.
        Dim Work_Id = If(Codigo_AutoTextBox2.Text.Trim.Length > 0, CLng(Codigo_AutoTextBox2.Text.Trim), 0L)
        ' The line is loaded through the model so its grouping header can be checked; if Refresh
        ' returns False the edit stops with a warning.
        Dim p As New Model.DocumentoLnTable(_modelContext, Work_Id, Nothing)
        If p.Refresh() = False Then
            BrirobexComponents.MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' A missing or zero header id lets the edit go on, a positive id blocks it with a message,
        ' and a negative id exits without any message.
        If Not IsNothing(p.GroupedExternalCodeHeaderId) Then
            Select Case p.GroupedExternalCodeHeaderId.Value
                Case 0
                Case Is > 0
                    BrirobexComponents.MessageBox.Show("Não pode alterar o valor de trabalhos em códigos externos agrupados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                Case Else
                    Exit Sub
            End Select
        End If

        Try
            ' Only tree nodes whose first cell is empty are treated as work nodes, with the work
            ' description in cell 1; any other selection does nothing.
            If AdvTree1.SelectedNode.Cells(0).Text.ToString.Length = 0 Then
                Dim Dado As String = Trim(AdvTree1.SelectedNode.Cells(1).Text.ToString)
                ' The id passed to the update comes from Codigo_AutoTextBox1, not from the
                ' Codigo_AutoTextBox2 value loaded above.
                VarLinhaID = Codigo_AutoTextBox1.Text

                ' The work code is found from its description within the client's price table,
                ' with apostrophes doubled in both values.
                VarCodTr = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("Select Codigo from new_transform_cb where descricao = '" & Dado.Replace("'", "''") & "' and ID_TB_PRECOS = (SELECT TB_PRECOS FROM CLIENTES WHERE CODIGO_MANUAL = '" & Cod_ClienteTextBox.Text.Replace("'", "''") & "')", "", "Erro ao verificar código do trabalho!", "")

                Dim CORTE As String = String.Empty
                Dim DOBRAGEM As String = String.Empty
                Dim MONTAGEM As String = String.Empty
                Dim BUTYL As String = String.Empty
                Dim SILICA As String = String.Empty


                ' Every language assigns the same five codes; an idioma not listed leaves all five
                ' empty.
                Select Case My.Settings.idioma
                    Case "it-IT"
                        CORTE = "CORTE"
                        DOBRAGEM = "DOBRAGEM"
                        MONTAGEM = "MONTAGEM"
                        BUTYL = "BUTYL"
                        SILICA = "SILICA"
                        Exit Select
                    Case "fr-FR"
                        CORTE = "CORTE"
                        DOBRAGEM = "DOBRAGEM"
                        MONTAGEM = "MONTAGEM"
                        BUTYL = "BUTYL"
                        SILICA = "SILICA"
                        Exit Select
                    Case "en-EN"
                        CORTE = "CORTE"
                        DOBRAGEM = "DOBRAGEM"
                        MONTAGEM = "MONTAGEM"
                        BUTYL = "BUTYL"
                        SILICA = "SILICA"
                        Exit Select
                    Case "pt-PT"
                        CORTE = "CORTE"
                        DOBRAGEM = "DOBRAGEM"
                        MONTAGEM = "MONTAGEM"
                        BUTYL = "BUTYL"
                        SILICA = "SILICA"
                        Exit Select
                    Case "es-ES"
                        CORTE = "CORTE"
                        DOBRAGEM = "DOBRAGEM"
                        MONTAGEM = "MONTAGEM"
                        BUTYL = "BUTYL"
                        SILICA = "SILICA"
                        Exit Select
                End Select

                ' Works with one of these five codes cannot be edited here. CORTE, DOBRAGEM and
                ' MONTAGEM are compared exactly, while BUTYL and SILICA are compared after
                ' uppercasing, so "butyl" is excluded but "corte" is not.
                If VarCodTr <> CORTE And VarCodTr <> DOBRAGEM And VarCodTr <> MONTAGEM And VarCodTr.ToUpper <> BUTYL And VarCodTr.ToUpper <> SILICA Then

                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Text & " - Modificar Valor de Trabalho " & Dado & " : " & CodigoTextBox2.Text)

                    ' Cancelling the dialog exits with nothing changed; the text typed in TextBox1
                    ' is used as the price.
                    Dim Dialogo As ValorTrabalho = New ValorTrabalho
                    Dim CustoTr As String = "0"

                    If Dialogo.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        CustoTr = Dialogo.TextBox1.Text
                    Else
                        Exit Sub
                    End If

                    ' With MemPrecoWorks on, the price is also kept in LWorks, keyed by work code
                    ' plus the active glass code.
                    If My.Settings.MemPrecoWorks = True Then

                        Dim CodVd As String = String.Empty

                        ' AVidro picks which glass combo is the active one; any value other than
                        ' 1, 2 or 3 leaves CodVd empty.
                        Select Case AVidro
                            Case 1
                                CodVd = Vd1.SelectedValue
                            Case 2
                                CodVd = Vd2.SelectedValue
                            Case 3
                                CodVd = Vd3.SelectedValue
                        End Select

                        Dim Encontrou As Boolean = False

                        ' Scans slots 0 to 100 for an entry with the same work and glass code and
                        ' overwrites its price. The comma becomes a dot before Val, so "12,5" is
                        ' stored as 12.5.
                        For i As Integer = 0 To 100
                            If VarCodTr = LWorks(i).CodWrk And CodVd = LWorks(i).CodVd Then
                                LWorks(i).PrecoWrk = Val(CustoTr.ToString.Replace(",", "."))
                                Encontrou = True
                                Exit For
                            End If
                        Next

                        ' Otherwise the first slot whose CodWrk is a single space is taken as
                        ' free; when no slot is free, the price is not remembered.
                        If Encontrou = False Then
                            For i As Integer = 0 To 100
                                If LWorks(i).CodWrk = " " Then
                                    LWorks(i).CodWrk = VarCodTr
                                    LWorks(i).CodVd = CodVd
                                    LWorks(i).PrecoWrk = Val(CustoTr.ToString.Replace(",", "."))
                                    Exit For
                                End If
                            Next
                        End If

                        ' Cleared once a price has been remembered.
                        PrimeiroWork = False

                    End If

                    ' The same AVidro value picks the work table in Actualiza_Valor_Trabalho; a
                    ' value outside 1 to 3 updates nothing, but the recompute below still runs.
                    Select Case AVidro
                        Case 1
                            Actualiza_Valor_Trabalho("1", VarLinhaID, VarCodTr, CustoTr.ToString.Replace(",", "."))
                        Case 2
                            Actualiza_Valor_Trabalho("2", VarLinhaID, VarCodTr, CustoTr.ToString.Replace(",", "."))
                        Case 3
                            Actualiza_Valor_Trabalho("3", VarLinhaID, VarCodTr, CustoTr.ToString.Replace(",", "."))
                    End Select

                    ' The button is enabled just long enough for PerformClick to raise its Click,
                    ' since a disabled ToolStrip item ignores it. The price box is first reset to
                    ' the base price so the recompute starts from it.
                    ToolStripButton4.Enabled = True
                    Preco_M2TextBox.Text = PrecoBaseTextBox.Text
                    ToolStripButton4.PerformClick()
                    ToolStripButton4.Enabled = False

                End If

            End If

        Catch
            ' Any exception in the block, such as having no node selected, ends with this generic
            ' message.
            BrirobexComponents.MessageBox.Show("Erro ao alterar valor do trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Runs two updates on one connection against the work table of glass 1, 2 or 3. The first sets
    ''' PRECO for the line and work code; the second recomputes VALOR as preco * quantidade * the
    ''' line quantity.
    ''' </summary>
    Private Sub Actualiza_Valor_Trabalho(ByVal NVidro As String, ByVal LinhaID As String, ByVal CodTR As String, ByVal ValorTr As String)

        Dim ConexaoSQL As SqlClient.SqlConnection = Nothing
        Dim CMD As SqlClient.SqlCommand
        Dim Cstring As String = My.Settings.BrirobexConnectionString

        Try
            ConexaoSQL = New SqlClient.SqlConnection(Cstring)

            CMD = New SqlClient.SqlCommand
            With CMD
                .CommandType = CommandType.Text

                Select Case NVidro
                    Case 1
                        .CommandText = "UPDATE DOCUMENTO_WORK_LN SET PRECO =  @ValorTr WHERE CODLINHADOCUMENTO = @LinhaID AND CODWORK = @CodTR"
                    Case 2
                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET PRECO = @ValorTr WHERE CODLINHADOCUMENTO = @LinhaID AND CODWORK = @CodTR"
                    Case 3
                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET PRECO = @ValorTr WHERE CODLINHADOCUMENTO = @LinhaID AND CODWORK = @CodTR"
                End Select

                ' ValorTr arrives with a dot as decimal separator, because the caller replaced the
                ' comma.
                .Parameters.AddWithValue("@ValorTr", ValorTr)
                .Parameters.AddWithValue("@LinhaID", LinhaID)
                .Parameters.AddWithValue("@CodTR", CodTR)

                .Connection = ConexaoSQL
            End With

            ' The connection is opened once, and both commands run on it.
            ConexaoSQL.Open()
            CMD.ExecuteNonQuery()
            ' REGENERAR O VALOR DO TRABALHO ACTUALIZADO
            With CMD
                .CommandType = CommandType.Text
                Select Case NVidro
                    Case 1
                        ' The line quantity is parsed with Val after replacing the comma and
                        ' written as an invariant literal, so "2,5" becomes 2.5 in the SQL text.
                        .CommandText = "UPDATE DOCUMENTO_WORK_LN SET valor = preco * quantidade * " & Val(QuantidadeTextBox.Text.Replace(",", ".")).ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE CODLINHADOCUMENTO = @LinhaID AND CODWORK = @CodTR"
                    Case 2
                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_2 SET valor = preco * quantidade * " & Val(QuantidadeTextBox.Text.Replace(",", ".")).ToString(System.Globalization.CultureInfo.InvariantCulture) & "  WHERE CODLINHADOCUMENTO = @LinhaID AND CODWORK = @CodTR"
                    Case 3
                        .CommandText = "UPDATE DOCUMENTO_WORK_LN_3 SET valor = preco * quantidade * " & Val(QuantidadeTextBox.Text.Replace(",", ".")).ToString(System.Globalization.CultureInfo.InvariantCulture) & "  WHERE CODLINHADOCUMENTO = @LinhaID AND CODWORK = @CodTR"
                End Select
                .Connection = ConexaoSQL
            End With
            CMD.ExecuteNonQuery()


        Catch ex As Exception

            ' Both updates share this handler. If the second one fails, the new PRECO is already
            ' stored while VALOR keeps its old value, because no transaction wraps them.
            BrirobexComponents.MessageBox.Show("Erro ao actualizar valor do trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Finally

            ' Runs whether the updates succeed or fail, so the connection is closed in both cases.
            ConexaoSQL.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the description shown in TextBox5 on every text change of Vd1, including the
    ''' uppercasing done during save.
    ''' </summary>
    Private Sub Vd1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Vd1.TextChanged
        TextBox5.Text = Get_Descricao_Produto(Vd1.Text)
    End Sub

End Class
