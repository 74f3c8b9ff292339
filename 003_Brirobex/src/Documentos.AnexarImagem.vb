' Adds handlers to the Documentos form for working with the open document: changing a budget's
' state, picking contacts and cost centres, attaching and viewing files, and printing a custom
' label for chosen lines. Most handlers read the document's key from Codigo_AutoTextBox or
' CodigoTextBox2 and pass it to a modal form or to a SQL query. The attach and state-change
' actions first check the licence and stop if it reports expiry. Writing the current contact code
' into TextBox2 fires a lookup that fills TextBox1 with the contact's name. The label print builds
' a key list from the selected AdvTree1 nodes and feeds it to a FastReport template.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Xml.XPath
Imports BrirobexInternetServices

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    Private Sub AlterarEstadoDeOrçamentoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlterarEstadoDeOrçamentoToolStripMenuItem.Click
        ' Any value of zero or more from the licence check counts as expired, so the dialog is
        ' never opened.
        If (Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0) Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' When the stored option password equals the encrypted "NADA" value, no code is asked for
        ' and the state form opens at once; otherwise the OptionPWD prompt must return OK first.
        If Funcoes_Partilhadas.GetOptionPWD("AlterarEstadoOrcamento") = Funcoes_Partilhadas.SimpleCrypt("NADA") Then
            ' Log line format: user, date, time, form title, then the action and the document
            ' code.
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Alterar estado do orçamento : " + Me.CodigoTextBox2.Text)
            ' AltEstOrc gets the document code and the state currently shown in cboEstOrcamento.
            Dim altEst As New AltEstOrc(Me.CodigoTextBox2.Text, Me.cboEstOrcamento.Text)
            altEst.ShowDialog()
        Else
            Dim frm As New OptionPWD("AlterarEstadoOrcamento", "Digite o código de segurança :")
            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Alterar estado do orçamento : " + Me.CodigoTextBox2.Text)

                Dim altEst As New AltEstOrc(Me.CodigoTextBox2.Text, Me.cboEstOrcamento.Text)
                altEst.ShowDialog()
            End If
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The "C" prefix joined to the client code selects that client's contacts; "Pick" mode
        ' returns the chosen row.
        Dim frm As Contactos = New Contactos("C" & Me.Cod_ClienteTextBox.Text, "Pick")
        Dim _result As DialogResult = frm.ShowDialog

        '-- Se escolheu alguma coisa
        If _result = Windows.Forms.DialogResult.OK Then
            '-- Preenche controlos com os valores selecionados.
            Me.TextBox2.Text = frm.CONTACTOSDataGridView.CurrentRow.Cells(1).Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' Routes the contact-name lookup by document type code: one list of codes searches client
    ''' contacts (ID_CLI), another searches supplier contacts (ID_FOR). For any other type, TextBox1
    ''' keeps its old text.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Select Case Me.Tipo_DocTextBox.Text
            Case "1", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "15", "19", "33", "34", "45"
                Me.TextBox1.Text = Verifica_Contacto_Cliente(Me.Cod_ClienteTextBox.Text, Me.TextBox2.Text)
            Case "14", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                Me.TextBox1.Text = Verifica_Contacto_Fornecedor(Me.Cod_ClienteTextBox.Text, Me.TextBox2.Text)
        End Select
    End Sub

    ''' <summary>
    ''' Returns the contact's NOME, or a single space when NOME is NULL. Quotes are doubled so that
    ''' codes containing an apostrophe stay inside the SQL literal.
    ''' </summary>
    Private Function Verifica_Contacto_Cliente(CodCli As String, CodCon As String)
        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT ISNULL(NOME,' ') FROM CONTACTOS WHERE CODIGO = '" & Trim(CodCon).Replace("'", "''") & "' AND ID_CLI = '" & Trim(CodCli).Replace("'", "''") & "'", "", "Erro ao verificar contacto de cliente!", "")
    End Function


    ''' <summary>
    ''' Same as the client lookup, but matches CodCli against ID_FOR.
    ''' </summary>
    Private Function Verifica_Contacto_Fornecedor(CodCli As String, CodCon As String)
        Return Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT ISNULL(NOME,' ') FROM CONTACTOS WHERE CODIGO = '" & Trim(CodCon).Replace("'", "''") & "' AND ID_FOR = '" & Trim(CodCli).Replace("'", "''") & "'", "", "Erro ao verificar contacto de cliente!", "")
    End Function

    Private Sub AnexarImagemAoDocumentoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnexarImagemAoDocumentoToolStripMenuItem.Click
        If (Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0) Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The new attachment is linked to the document's auto key, not to its visible code.
        Dim id_Documento As String = Me.Codigo_AutoTextBox.Text

        ' Cria objecto imagens do documento para anexar novo ficheiro
        Dim img As Object = New Imagens_Doc("Inserir", id_Documento)
        ' Late-bound modal call; the code below runs only after the attachment form closes.
        img.ShowDialog()
        ' Remembers the grid's current line by its CodigoAuto value so the same line can be
        ' selected again after the reload below. If the value can't be read, the id stays 0 and
        ' nothing is reselected.
        Dim id_LinhaOriginal As Long = 0
        If Me.DOCUMENTO_CBDataGridView.RowCount > 0 Then
            If Not IsNothing(Me.DOCUMENTO_CBDataGridView.CurrentRow) Then
                Try
                    id_LinhaOriginal = Me.DOCUMENTO_CBDataGridView.CurrentRow.Cells("CodigoAutoDataGridViewTextBoxColumn").Value
                Catch ex As Exception
                End Try
            End If
        End If

        ' Invokes ToolStripButton2's click handler directly. Afterwards the grid is scanned for
        ' the remembered id.
        Me.ToolStripButton2_Click(Nothing, Nothing)
        If id_LinhaOriginal > 0 And Me.DOCUMENTO_CBDataGridView.RowCount > 0 Then
            For Each c As DataGridViewRow In Me.DOCUMENTO_CBDataGridView.Rows
                Dim id As Long = 0
                Try
                    id = c.Cells("CodigoAutoDataGridViewTextBoxColumn").Value
                Catch ex As Exception
                End Try
                If id_LinhaOriginal = id Then
                    ' Selecting the CodDoc cell of the matching row makes it the current row
                    ' again; the first match ends the scan.
                    Me.DOCUMENTO_CBDataGridView.CurrentCell = c.Cells("CodDoc")
                    Exit For
                End If
            Next
        End If


    End Sub

    ''' <summary>
    ''' Returns the attachment count for the open document as an untyped value. If the query throws,
    ''' a warning is shown and the default 0 is returned, which callers treat as "no files".
    ''' </summary>
    Private Function Verifica_Imagens_Documento()

        Dim cn As SqlConnection = Nothing
        Dim cnStr As String = My.Settings.BrirobexConnectionString
        Dim id_Doc As Integer

        Try     ' Tenta executar o comando SQL
            cn = New SqlConnection(cnStr)
            Dim cmd As New SqlCommand
            With cmd
                .CommandType = CommandType.Text
                ' For one specific company name, attachments live in another database's anexos
                ' table rather than in IMAGENS_DOCUMENTO.
                If Verifica_Empresa() = "Exemplo Distribuidora Modelo" Then
                    Dim nrDocInt As String
                    ' Fetches the document's CodOrc, which is compared below with a number built
                    ' as obrano, a slash and the four-digit year of dataobra.
                    nrDocInt = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String_No_ErrorMsg("select CodOrc from documento_cb where codigo_auto = " & Me.Codigo_AutoTextBox.Text, "", "", "")
                    ' Counts anexos rows with oritable 'BO' whose recstamp is the bostamp of the
                    ' first bo row with ndos 7 and that built number. For example, obrano 123 with
                    ' dataobra in year YYYY must equal CodOrc "123/YYYY".
                    .CommandText = "SELECT count(*) FROM vidreira.dbo.anexos WHERE oritable='BO' AND recstamp =(SELECT TOP 1 bostamp FROM vidreira.dbo.bo WHERE vidreira.dbo.bo.ndos=7 and CAST(CAST(obrano AS VARCHAR(6)) + '/'+ CAST(YEAR(dataobra) AS VARCHAR(4)) AS VARCHAR)=@NrDocInt)"
                    ' A Nothing result from the lookup becomes an empty string, so the parameter
                    ' always has a value.
                    .Parameters.AddWithValue("@NrDocInt", If(nrDocInt, String.Empty))
                Else
                    .CommandText = "SELECT count(*) FROM IMAGENS_DOCUMENTO WHERE Id_Documento = @Id_Documento"
                    .Parameters.AddWithValue("@Id_Documento", Me.Codigo_AutoTextBox.Text)
                End If
                .Connection = cn
            End With
            cn.Open()
            id_Doc = cmd.ExecuteScalar
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao verificar ficheiros anexados do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            cn.Close()
        End Try

        Return id_Doc

    End Function

    Private Sub VisualizarImagemAnexadaAoDocumentoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VisualizarImagemAnexadaAoDocumentoToolStripMenuItem.Click
        ' A count of 0, including the 0 returned after a query error, stops here with an
        ' information message.
        If CInt(Verifica_Imagens_Documento()) = 0 Then
            BrirobexComponents.MessageBox.Show("Este documento não tem ficheiros anexados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim id_Documento As String = Me.Codigo_AutoTextBox.Text
        ' Opens Imagens_Doc in "Consulta" mode as a child of the main form, passing the document's
        ' auto key.
        Principal.AddChildFormArgs(GetType(Imagens_Doc), sender, New Object() {"Consulta", id_Documento}, True, Nothing)
    End Sub

    Private Sub VChapaCheckBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VChapaCheckBox.Click
        ' Each click leaves the two check boxes in opposite states: checking VChapa clears
        ' Agravamentos and unchecking it sets Agravamentos.
        If VChapaCheckBox.Checked = True Then
            AgravamentosCheckBox.Checked = False
        Else
            AgravamentosCheckBox.Checked = True
        End If

    End Sub

    Private Sub btnOutroDestino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutroDestino.Click
        Select Case lblTipoDoc.Text
            ' For these document types no alternative destination can be picked.
            Case "14", "15", "16", "17", "18", "19", "20", "22", "23", "25"
                Exit Sub
        End Select
        Dim frm As Contactos = New Contactos("C" & Me.Cod_ClienteTextBox.Text, "Pick")
        Dim _result As DialogResult = frm.ShowDialog

        '-- Se escolheu alguma coisa
        If _result = Windows.Forms.DialogResult.OK Then
            '-- Preenche controlos com os valores selecionados.
            Me.TxtAddressTo_Name.Text = frm.NomeTextBox.Text.Trim
            Me.TxtAddressTo_Detail.Text = frm.MoradaTextBox.Text.Trim
            Me.TxtAddressTo_City.Text = frm.CidadeTextBox.Text.Trim
            Me.TxtAddressTo_PostalCode.Text = frm.Cod_PostalTextBox.Text.Trim
            ' Clears the country first so that a contact whose country is not found leaves no
            ' stale selection.
            CmbAddressTo_Country.SelectedValue = String.Empty
            If "" <> frm.PaisTextBox.Text.Trim Then
                For Each item As Object In CmbAddressTo_Country.Items
                    ' Compares each entry's Value with the contact's country, ignoring case, and
                    ' selects that entry's Key. The loop does not stop at a match, so the last
                    ' matching entry wins.
                    If String.Compare(CStr(item.Value), frm.PaisTextBox.Text.Trim, True) = 0 Then
                        CmbAddressTo_Country.SelectedValue = item.Key
                    End If
                Next
            End If

        End If

    End Sub

    Private Sub EtiquetaPersonalizadaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EtiquetaPersonalizadaToolStripMenuItem.Click
        Dim strSQL1 As String
        Dim i, linhas As Integer
        Dim ok As Boolean
        Dim Item As New FastReport.Report
        Dim remove_Select As String = String.Empty
        ok = False
        linhas = 0
        ' First pass only counts selected nodes. The count decides below whether commas are added
        ' at all and whether IN or LIKE is used.
        For i = 0 To Me.AdvTree1.Nodes.Count - 1
            If Me.AdvTree1.Nodes.Item(i).IsSelected Then
                linhas += 1
            End If
        Next
        For i = 0 To Me.AdvTree1.Nodes.Count - 1
            If Me.AdvTree1.Nodes.Item(i).IsSelected Then
                ' Adds column 11 of each selected node as a quoted SQL literal.
                remove_Select = remove_Select & "'" & Me.AdvTree1.Nodes.Item(i).Cells(11).Text.Replace("'", "''") & "'"
            End If
            ' When more than one node is selected, a comma follows every node except the last,
            ' even unselected ones. For example, with three nodes where only 0 and 2 are selected,
            ' the list becomes "'a',,'c'".
            If i <> Me.AdvTree1.Nodes.Count - 1 And linhas > 1 Then
                remove_Select = remove_Select & ","
            End If
        Next

        ' Cleanup for the stray commas: strip trailing and leading ones, then collapse doubles.
        ' Continuing the example, "'a',,'c'" becomes "'a','c'". The block is skipped when nothing
        ' was selected and the list is empty.
        If Trim(remove_Select).ToString <> "" Then
            If remove_Select.Substring(remove_Select.Length - 1, 1) = "," Then
                remove_Select = remove_Select.Remove(remove_Select.Length - 1, 1)
            End If
            If remove_Select.Substring(remove_Select.Length - 1, 1) = "," Then
                remove_Select = remove_Select.Remove(remove_Select.Length - 1, 1)
            End If
            If remove_Select.Substring(0, 1) = "," Then
                remove_Select = remove_Select.Remove(0, 1)
            End If
            ' Stops removing once the string is one character or shorter, so the Substring calls
            ' never run on an empty string.
            Do While ok = False
                If remove_Select.Length - 1 > 0 Then
                    If remove_Select.Substring(remove_Select.Length - 1, 1) = "," Then
                        remove_Select = remove_Select.Remove(remove_Select.Length - 1, 1)
                    Else
                        ok = True
                    End If
                Else
                    ok = True
                End If
            Loop
            ok = False
            Do While ok = False
                If remove_Select.Length - 1 > 0 Then
                    If remove_Select.Substring(0, 1) = "," Then
                        remove_Select = remove_Select.Remove(0, 1)
                    Else
                        ok = True
                    End If
                Else
                    ok = True
                End If
            Loop
            Do While remove_Select.Contains(",,")
                remove_Select = remove_Select.Replace(",,", ",")
            Loop
        End If
        ' No selected node means no keys, so nothing is printed.
        If linhas = 0 Then
            Select Case My.Settings.idioma
                Case "it-IT", "fr-FR"
                    BrirobexComponents.MessageBox.Show("Tem de seleccionar pelo menos uma linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "en-EN"
                    BrirobexComponents.MessageBox.Show("Tem de seleccionar pelo menos uma linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "pt-PT"
                    BrirobexComponents.MessageBox.Show("Tem de seleccionar pelo menos uma linha!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "es-ES"
                    BrirobexComponents.MessageBox.Show("Debe seleccionar al menos una línea!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
            Exit Sub
        End If
        ' Several keys use IN. A single key, which never receives commas, uses LIKE with one
        ' literal.
        If linhas > 1 Then
            ' Stored in the form's strSQL field, which is used below as the report's query.
            Me.strSQL = "SELECT * FROM DOCUMENTO_LN WHERE CODIGO_AUTO IN (" & remove_Select & ")"
        Else
            Me.strSQL = "SELECT * FROM DOCUMENTO_LN WHERE CODIGO_AUTO LIKE (" & remove_Select & ")"
        End If
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - Imprimir Etiqueta de Linha Grande Não Certificada " + Me.CodigoTextBox2.Text)
        Try
            strSQL1 = My.Settings.Reports.ToString + "\Etiqueta_Personalizada.frx"
            Item.Load(strSQL1)
            ' Every connection defined in the template is pointed at the application's database.
            For k As Integer = 0 To Item.Dictionary.Connections.Count - 1
                Item.Dictionary.Connections(k).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            Select Case My.Settings.idioma
                Case "it-IT"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "fr-FR"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "en-EN"
                    BrirobexComponents.MessageBox.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "pt-PT"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case "es-ES"
                    BrirobexComponents.MessageBox.Show("Archivo no encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
            Item.Dispose()
            Exit Sub
        End Try
        ' Replaces the query of the template's "ADOQuery1" source with the line filter built
        ' above.
        CType(Item.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = strSQL
        ' Sets the preview buttons through FastReport's global Config, so later previews also show
        ' all buttons.
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All
        Item.Show()
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Documents for which isDocumentIssued returns True can't have their cost centre changed.
        If isDocumentIssued(Me.Codigo_AutoTextBox.Text) Then Return
        Dim frm As CentrosCustos
        frm = New CentrosCustos("Pick")
        frm.MaximizeBox = False
        frm.MinimizeBox = False
        Dim _result As DialogResult = frm.ShowDialog
        If _result = Windows.Forms.DialogResult.OK Then

            ' Takes the second column of the chosen cost-centre row.
            Me.CtrCustosTextBox.Text = frm.CENTROSCUSTOSDataGridView.CurrentRow.Cells(1).Value.ToString


        End If

    End Sub

End Class
