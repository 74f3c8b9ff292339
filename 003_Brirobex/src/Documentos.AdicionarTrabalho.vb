' Adds works to the selected document line on this form, either one work picked from a list or a
' composite work made of several component works. Both menu handlers run the same gates first.
' They check the licence and whether the document is issued, reload the line by ID, and refuse
' lines grouped under an external code header. They then resolve which glass (NVidro) the work
' goes on from the product type and the node selected in AdvTree1. The simple add only logs,
' reloads and shows the treeTrabalhos list. The composite add opens a selection dialog, loads and
' validates every component work, then inserts each one into the chosen glass and triggers a price
' recalculation per component. Form-level fields such as NVidro, CodWork, ValorTrb, QtTrab and
' Preco_Trabalho carry state between these handlers and the helpers they call.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports Brirobex.Model
Imports MessageBox = BrirobexComponents.MessageBox
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Trabalhos"

    ''' <summary>
    ''' Simple add: after the gates pass it sets NVidro, writes a log entry, then rebuilds and shows
    ''' treeTrabalhos over AdvTree1; this handler itself inserts no work into the line.
    ''' </summary>
    Private Sub AdicionarTrabalhoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdicionarTrabalhoToolStripMenuItem.Click
        ' Verifica Validade da Licença de Utilização
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' An issued document ends the handler here with no message shown by this code.
        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
            Return
        End If

        ' A blank line-code box gives ID 0, which is passed on unchanged so that the Refresh below
        ' decides whether such a line can be read.
        Dim Doc_Ln_ID As Long = If(Codigo_AutoTextBox2.Text.Trim.Length > 0, CLng(Codigo_AutoTextBox2.Text.Trim), 0)

        Dim doc_ln As DocumentoLnTable = New DocumentoLnTable(_modelContext, Doc_Ln_ID, Nothing)

        ' Refresh returning False means the line could not be read, so nothing further is
        ' attempted.
        If Not doc_ln.Refresh Then
            MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        Else
            ' A null header id and a value of 0 both mean the line is not grouped and the handler
            ' continues; a positive id is refused with a message, and a negative id returns
            ' silently.
            If Not IsNothing(doc_ln.GroupedExternalCodeHeaderId) Then
                Select Case doc_ln.GroupedExternalCodeHeaderId.Value
                    Case 0
                        'no-op
                    Case Is > 0
                        MessageBox.Show("Não pode adicionar trabalhos a códigos externos agrupados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    Case Else
                        Return
                End Select
            End If
        End If

        ' The list is raised before the glass checks, so it comes to the front even when a check
        ' below returns; it is only made visible at the end.
        treeTrabalhos.BringToFront()        ' MOVE A TREE PARA FRENTE
        ' Determinar o vidro
        Select Case TpProdTextBox.Text
            Case "VS"
                NVidro = 1
            Case "VD"
                ' The selected node's first cell must name one of the glasses of a double unit;
                ' any other text, such as a node that is not a glass row, shows a warning and
                ' leaves NVidro unchanged.
                Select Case AdvTree1.SelectedNode.Cells(0).Text.ToString
                    Case "1º"
                        NVidro = 1
                    Case "2º"
                        NVidro = 2
                    Case Else
                        ' Only these five idioma values produce a message; any other setting
                        ' returns without one, and it-IT and fr-FR show the Portuguese text.
                        Select Case My.Settings.idioma
                            Case "it-IT"
                                MessageBox.Show("Seleccione o vidro onde vai aplicar o trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case "fr-FR"
                                MessageBox.Show("Seleccione o vidro onde vai aplicar o trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case "en-EN"
                                MessageBox.Show("Select the glass where the transformation will be applied!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case "pt-PT"
                                MessageBox.Show("Seleccione o vidro onde vai aplicar o trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case "es-ES"
                                MessageBox.Show("Seleccione el vidrio donde se aplicará la transformación!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Select
                        Return
                End Select
            Case "VT"
                ' Same rule as the VD branch, with a third glass accepted for triple units.
                Select Case AdvTree1.SelectedNode.Cells(0).Text.ToString
                    Case "1º"
                        NVidro = 1
                    Case "2º"
                        NVidro = 2
                    Case "3º"
                        NVidro = 3
                    Case Else
                        Select Case My.Settings.idioma
                            Case "it-IT"
                                MessageBox.Show("Seleccione o vidro onde vai aplicar o trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case "fr-FR"
                                MessageBox.Show("Seleccione o vidro onde vai aplicar o trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case "en-EN"
                                MessageBox.Show("Select the glass where the transformation will be applied!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case "pt-PT"
                                MessageBox.Show("Seleccione o vidro onde vai aplicar o trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case "es-ES"
                                MessageBox.Show("Seleccione el vidrio donde se aplicará la transformación!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Select
                        Return
                End Select
            Case Else
                ' The refusal for non-glass products follows the same language switch, so an
                ' unknown idioma also returns silently here.
                Select Case My.Settings.idioma
                    Case "it-IT"
                        MessageBox.Show("Não pode adicionar trabalhos a uma peça!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "fr-FR"
                        MessageBox.Show("Não pode adicionar trabalhos a uma peça!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "en-EN"
                        MessageBox.Show("You cannot add a transformation on an accessory!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case "pt-PT"
                        MessageBox.Show("Não pode adicionar trabalhos a uma peça!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Case "es-ES"
                        MessageBox.Show("No se puede agregar transformaciones a una pieza!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Select
                Return
        End Select

        ' Log Sistema
        Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & DateAndTime.Now.ToLongTimeString & " @ " & Me.Text & " - " & "Adicionar Trabalho" & " " & CodigoTextBox2.Text)

        ' Carrega Árvore
        Carrega_Tree_Trabalhos()

        ' CAIXA VISÍVEL
        'CAIXA VISÍVEL
        treeTrabalhos.Visible = True
        ' The grey background on AdvTree1 marks that the works list is open over it.
        AdvTree1.BackColor = System.Drawing.Color.LightGray
    End Sub

    ''' <summary>
    ''' Composite add: it uses the same gates plus a user-level check, then opens the composite
    ''' selection dialog, loads every component work, and checks all of them before inserting any,
    ''' so a failed check leaves the line untouched.
    ''' </summary>
    Private Sub AdicionarTrabalhoCompostoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdicionarTrabalhoCompostoToolStripMenuItem.Click
        ' Verifica Validade da Licença de Utilização
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' Only users whose level text starts with "1" or "2" may add composite works; others
        ' return without a message.
        If Principal.User_Level.Text.Substring(0, 1) <> "1" And Principal.User_Level.Text.Substring(0, 1) <> "2" Then
            Return
        End If

        If isDocumentIssued(Codigo_AutoTextBox.Text) Then
            Return
        End If

        Dim Doc_Ln_ID As Long = If(Codigo_AutoTextBox2.Text.Trim.Length > 0, CLng(Codigo_AutoTextBox2.Text.Trim), 0)

        Dim doc_ln As DocumentoLnTable = New DocumentoLnTable(_modelContext, Doc_Ln_ID, Nothing)

        If Not doc_ln.Refresh Then
            MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        Else
            If Not IsNothing(doc_ln.GroupedExternalCodeHeaderId) Then
                Select Case doc_ln.GroupedExternalCodeHeaderId.Value
                    Case 0
                        'no-op
                    Case Is > 0
                        MessageBox.Show("Não pode adicionar trabalhos compostos a códigos externos agrupados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    Case Else
                        Return
                End Select
            End If
        End If

        ' Unlike the simple add, these refusals are always shown in Portuguese regardless of the
        ' idioma setting.
        If TpProdTextBox.Text <> "VS" And TpProdTextBox.Text <> "VD" And TpProdTextBox.Text <> "VT" Then
            MessageBox.Show("Não pode adicionar trabalhos a uma peça!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If TpProdTextBox.Text = "VD" And AdvTree1.SelectedNode.Cells(0).Text.ToString <> "1º" And AdvTree1.SelectedNode.Cells(0).Text.ToString <> "2º" Then
            MessageBox.Show("Seleccione o vidro onde vai aplicar o trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        If TpProdTextBox.Text = "VT" And AdvTree1.SelectedNode.Cells(0).Text.ToString <> "1º" And AdvTree1.SelectedNode.Cells(0).Text.ToString <> "2º" And AdvTree1.SelectedNode.Cells(0).Text.ToString <> "3º" Then
            MessageBox.Show("Seleccione o vidro onde vai aplicar o trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return
        End If

        ' Determinar o vidro
        If TpProdTextBox.Text = "VS" Then
            NVidro = 1
        Else
            ' The earlier checks limit the node text to "1º", "2º" or "3º", so its first character
            ' parses directly, e.g. "2º" gives NVidro = 2.
            NVidro = CInt(AdvTree1.SelectedNode.Cells(0).Text.ToString.Substring(0, 1))
        End If

        'exibir dialogo selecção trabalho composto
        Dim frmCompositeSel As FrmCompositeWorkSelection = New FrmCompositeWorkSelection

        ' Only OK continues; any other result disposes the dialog in the Else branch at the end.
        Dim workSelDlgResult As DialogResult = frmCompositeSel.ShowDialog(Me)
        If workSelDlgResult = Windows.Forms.DialogResult.OK Then
            'obter datatable com dados de trabalho composto
            Dim HeaderDataTable As DataTable = frmCompositeSel.HeaderDataTable
            'obter datatable com dados de componentes do trabalho composto
            Dim BodyDataTable As DataTable = frmCompositeSel.BodyDataTable

            ' Both tables are read from the dialog before it is disposed.
            frmCompositeSel.Dispose()
            frmCompositeSel = Nothing

            Dim CompWorkID As Long = 0
            Dim CompWorkCode As String = String.Empty

            Dim cwRow As DataRow

            ' Only the first header row is used (Exit For); an empty table leaves ID 0 and an
            ' empty code, which the check below rejects, and a value that will not convert is
            ' caught and aborts.
            For Each cwRow In HeaderDataTable.Rows
                Try
                    CompWorkID = cwRow.Item("ID")
                    CompWorkCode = cwRow.Item("Code")
                    Exit For
                Catch ex As Exception
                    MessageBox.Show("Erro ao obter ID / Código de trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End Try
            Next

            ' A valid header has a positive ID and a trimmed code of 1 to 255 characters.
            If CompWorkID <= 0 Or CompWorkCode.Trim.Length < 1 Or CompWorkCode.Trim.Length > 255 Then
                MessageBox.Show("Erro ao obter ID / Código de trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            ' These two lists are kept in parallel: the quantity string at index n belongs to the
            ' work at index n, and the insert loop relies on that pairing.
            Dim WorkList As List(Of NewTransformCbTable) = New List(Of NewTransformCbTable)
            Dim aStringCollection As List(Of String) = New List(Of String)

            'Iterar as linhas de trabalho
            Dim nextRow As DataRow

            ' Each component row supplies a work ID and a quantity; a row that cannot be read, or
            ' a work whose Refresh fails, aborts before anything has been inserted.
            For Each nextRow In BodyDataTable.Rows
                Dim WorkID As Long = 0
                Dim Quantity As String = String.Empty

                Try
                    WorkID = nextRow.Item("WorkID")
                    Quantity = nextRow.Item("Quantity")
                Catch ex As Exception
                    MessageBox.Show("Erro ao obter ID de trabalho / quantidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End Try

                Dim work As NewTransformCbTable = New NewTransformCbTable(_modelContext, WorkID, Nothing)

                If Not work.Refresh Then
                    MessageBox.Show("Erro ao ler trabalho!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If

                WorkList.Add(work)
                aStringCollection.Add(Quantity)
            Next

            'Iterar trabalhos
            For Each trabalho As NewTransformCbTable In WorkList
                'validações
                If IsNothing(trabalho.Descricao) Then
                    MessageBox.Show("trabalho sem descrição!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                Else
                    If trabalho.Descricao.Trim.Length = 0 Then
                        MessageBox.Show("trabalho sem descrição (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    End If
                End If

                If IsNothing(trabalho.TipoTR) Then
                    MessageBox.Show("trabalho sem categoria definida!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                Else
                    If trabalho.TipoTR.Trim.Length = 0 Then
                        MessageBox.Show("trabalho sem categoria definida (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    End If
                End If

                ' These codes are refused as components of a composite work.
                If trabalho.Codigo = "CORTE" Or trabalho.Codigo = "DOBRAGEM" Or trabalho.Codigo = "MONTAGEM" Or _
                    trabalho.Codigo = "BUTYL" Or trabalho.Codigo = "SILICA" Then
                    MessageBox.Show("Não pode aplicar este trabalho (" & trabalho.Codigo & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                If trabalho.Codigo = "PRFD" Then
                    MessageBox.Show("Trabalho não suportado(" & trabalho.Codigo & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                If trabalho.TipoTR = "Rincão" Then
                    MessageBox.Show("Categoria de Trabalho não suportada(" & trabalho.TipoTR & ")!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            Next

            'Log de ínicio
            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & DateAndTime.Now.ToLongTimeString & " @ " & Me.Text & " - " & "Adicionar Trabalho Composto" & " " & CodigoTextBox2.Text & "[" & CompWorkID & "(" & CompWorkCode & ")]" & " - " & "Início")

            'Iterar Trabalhos
            Dim i As Integer = 0

            For Each trabalho As NewTransformCbTable In WorkList
                Dim Descricao = trabalho.Descricao
                Dim TipoTR = trabalho.TipoTR

                ' Each component starts from the line's own quantity and only switches to its own
                ' quantity under the rule below.
                Dim Quantidade As Integer = CInt(QuantidadeTextBox.Text)
                Dim ValorTrab As Double = 0.0

                ' A component rejected by _AddWorkValidation is skipped without a message. i
                ' advances for every component, so it stays in step with WorkList.
                If _AddWorkValidation(TipoTR) Then
                    ' Count-based categories (listed under their names in several languages) use
                    ' the component's quantity when it is numeric and positive, keeping only the
                    ' integer part: "2.5" splits to "2" and "3,7" to "3"; other categories, or a
                    ' blank or zero quantity, keep the line quantity.
                    If New String() {"Furos", "Holes", "Agujeros", "Outros", "Others", "Entalhes e Enconches", "Carvings and Fittings", "Cantos", "Corners", "Molde", "Shape", "Forma", "Outros", "Guichet"}.Contains(TipoTR) AndAlso aStringCollection(i).Trim.Length > 0 AndAlso IsNumeric(aStringCollection(i).Trim) AndAlso CDec(aStringCollection(i).Trim) > 0 Then
                        Quantidade = aStringCollection(i).Trim.Split(".")(0).Split(",")(0)
                    End If

                    ' ADICIONAR AO TRABALHO
                    CodWork = trabalho.Codigo
                    ValorTrb = "NADA"
                    _AddArestaTemplateValues(TipoTR)

                    QtTrab = Quantidade
                    ' NVidro picks the glass selector (Vd1, Vd2 or Vd3) passed to
                    ' Verifica_Trabalhos and the matching insert routine, and Preco_Trabalho is
                    ' passed as it currently stands on the form.
                    Select Case NVidro
                        Case 1
                            ValorTrab = Verifica_Trabalhos(CodWork, Quantidade, CodigoTextBox2.Text, Vd1.SelectedValue, Codigo_AutoTextBox1.Text)
                            Inserir_Trabalho(QtTrab, ValorTrab, Preco_Trabalho, 0, 0, False)
                        Case 2
                            ValorTrab = Verifica_Trabalhos(CodWork, Quantidade, CodigoTextBox2.Text, Vd2.SelectedValue, Codigo_AutoTextBox1.Text)
                            Inserir_Trabalho_V2(QtTrab, ValorTrab, Preco_Trabalho, 0, 0, False)
                        Case 3
                            ValorTrab = Verifica_Trabalhos(CodWork, Quantidade, CodigoTextBox2.Text, Vd3.SelectedValue, Codigo_AutoTextBox1.Text)
                            Inserir_Trabalho_V3(QtTrab, ValorTrab, Preco_Trabalho, 0, 0, False)
                    End Select

                    'acrescentar nome de composição de trabalho ao nome de peça => DESCRIÇÃO DE COMPOSIÇÃO(TRABALHOS)
                    DescricaoTextBox1.Text = DescricaoTextBox1.Text & "+" & Descricao.ToString

                    'atualizar trabalhos e preço
                    ToolStripButton4.Enabled = True     ' Falso degrau para actualizar
                    ' The base price is copied back before each recalculation, and the button is
                    ' enabled only around PerformClick because a disabled ToolStrip item does not
                    ' raise Click.
                    Preco_M2TextBox.Text = PrecoBaseTextBox.Text
                    ToolStripButton4.PerformClick()
                    ToolStripButton4.Enabled = False
                End If

                ' The counter advances even for skipped components, keeping it aligned with
                ' aStringCollection.
                i = i + 1
            Next

            ' The success message is shown even when some components were skipped by
            ' _AddWorkValidation.
            MessageBox.Show("Trabalho Composto" & " " & "(" & CompWorkCode & ")" & " " & "Inserido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)

            'log de final
            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & DateAndTime.Now.ToLongTimeString & " @ " & Me.Text & " - " & "Adicionar Trabalho Composto" & " " & CodigoTextBox2.Text & "[" & CompWorkID & "(" & CompWorkCode & ")]" & " - " & "Fim")
        Else
            frmCompositeSel.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the works list ends any cell edit in progress on it; the cast assumes the sender is
    ''' the ContainerListView.
    ''' </summary>
    Private Sub treeTrabalhos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles treeTrabalhos.Click
        Dim tree = CType(sender, WinControls.ListView.ContainerListView)
        If Not (tree.EditedObject Is Nothing) Then
            tree.EditedObject.EndEdit(False)
        End If
    End Sub

#End Region

End Class
