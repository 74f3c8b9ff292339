' Saves the options of a settings form in two places: per-user flags in My.Settings and shared
' rows in the database tables behind the form's table adapters. Each toolbar save button follows
' the same path: an optional confirmation dialog, then Validate and EndEdit to push control values
' into the dataset, then an adapter Update to write them out. The general save also sets the
' rounding and profile-end flags with direct UPDATE statements and fetches an exchange rate from
' the web into TIPO_MOEDA. Capacity boxes stay read-only until double-clicked and are locked again
' by save or cancel, and the GotFocus and LostFocus handlers colour them only while they are
' editable. A tab lists the report files in the folder chosen by the save handler, and
' double-clicking one opens it in the FastReport designer.
Imports System.Xml
Imports System.Net
Imports FastReport
Partial Public Class Configuracoes
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Saves the document-types grid and the configuration row. TIPOS_DOCUMENTOS is written before
    ''' CONFIGURACOES, and both are written with the same adapter pattern used by the other save
    ''' buttons.
    ''' </summary>
    Private Sub ABRVDOCSBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ABRVDOCSBindingNavigatorSaveItem.Click
        ' When multiple invoicing is ticked, the terms dialog must be accepted. Cancelling it
        ' clears the box before Validate and EndEdit run, so the cleared state is part of what is
        ' written.
        If Factura_MultiplosCheckBox.Checked Then
            Dim frm As New TermoFtMultiplos()
            If frm.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Factura_MultiplosCheckBox.Checked = False
            End If
        End If
        ' Validate commits the pending edit of the focused control. EndEdit then moves binding
        ' values into the dataset row, which the adapter Update needs before it can see the
        ' change.
        Me.Validate()
        Me.TIPOS_DOCUMENTOSBindingSource.EndEdit()
        Me.TIPOS_DOCUMENTOSTableAdapter.Update(Me.BrirobexDataSet.TIPOS_DOCUMENTOS)
        Me.CONFIGURACOESBindingSource.EndEdit()
        Me.CONFIGURACOESTableAdapter.Update(Me.BrirobexDataSet.CONFIGURACOES)
        BrirobexComponents.MessageBox.Show("Informação de documentos actualizada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    ''' <summary>
    ''' General save handler. Local preferences go to My.Settings first. If the section check below
    ''' fails, the database steps are skipped, but the settings saved here stay saved.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        '----------------------------------------------------------------------------
        'Memorizar opção para não fazer a gravação das linhas dos documentos
        If chkGuardaLinha.Checked = True Then
            ' Each checkbox maps straight to a Boolean setting. Save is called in both branches,
            ' so the value is persisted whichever way the box is set.
            My.Settings.GuardaLinha = True
            My.Settings.Save()
        Else
            My.Settings.GuardaLinha = False
            My.Settings.Save()
        End If
        '----------------------------------------------------------------------------
        'Memorizar opção para o preço das Works
        If chkMemWork.Checked = True Then
            My.Settings.MemPrecoWorks = True
            My.Settings.Save()
        Else
            My.Settings.MemPrecoWorks = False
            My.Settings.Save()
        End If
        'Memorizar opção apara o ultimo preço usado
        If chkMemPrice.Checked = True Then
            My.Settings.MemLastPrice = True
            My.Settings.Save()
        Else
            My.Settings.MemLastPrice = False
            My.Settings.Save()
        End If
        '-------------------------------------------------------------------------------
        'Path dos relatorios de impressão
        Dim PathRep As String = Principal.stsBDados.Text
        ' The status bar text chooses the folder. "VPN" and any connection other than "Local" use
        ' the server folder; "Local" uses the local one. The prefix is removed before either
        ' comparison.
        If Principal.stsBDados.Text.Replace("Brirobex - ", "") = "VPN" Then
            ' With a prefix of "Brirobex - " and text "Brirobex - Local X", the stripped text
            ' starts with "Local", so the local folder box is used. With "Brirobex - VPN", or
            ' anything else, the server folder box is used.
            My.Settings.Reports = LocReportsTextBox.Text
        ElseIf Principal.stsBDados.Text.Replace("Brirobex - ", "").StartsWith("Local") Then
            My.Settings.Reports = LocReportsExpressTextBox.Text
        Else
            My.Settings.Reports = LocReportsTextBox.Text
        End If
        ' The Reports value assigned above is not saved on its own. It becomes persistent through
        ' the Save calls that follow.
        If chkVDescrProd.Checked = True Then
            My.Settings.VDescricaoProd = True
            My.Settings.Save()
        Else
            My.Settings.VDescricaoProd = False
            My.Settings.Save()
        End If
        ' Final Save covers every setting changed above, including Reports.
        My.Settings.Save()
        '----------------------------------------------------------------------
        If PrintDocSeccaoCheckBox.Checked = True And PCorteCheckBox.Checked = False And PDuploCheckBox.Checked = False And PTemperaCheckBox.Checked = False Then
            ' Printing by section needs at least one of cut, double or tempered. With none of them
            ' ticked, the method stops here and shows only this warning.
            BrirobexComponents.MessageBox.Show("Tem de seleccionar pelo menos uma secção!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            '-------------------------------------------------------------------------
            'Arredondar para o cm para cima
            Dim arredCM As Boolean = True
            ' arredCM starts True. It stays True when the box is ticked and TConhece is already
            ' set, so the terms dialog appears only while the terms have not yet been accepted.
            If chkARRcm.Checked Then
                ' The last argument is the fallback if the query fails. A failed read therefore
                ' counts as "not accepted" and shows the terms dialog.
                If Executa_Query_Retorna_Scalar_Boolean("SELECT TConhece FROM CONFIGURACOES", "", "Erro ao verificar termo de conhecimento do arredondamento ao cm!", False) = False Then
                    Dim frmARRCM As New TermoArredCM
                    If frmARRCM.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                        ' Cancelling the terms unticks the option and marks it off, so both flags
                        ' are written as 0 further down.
                        arredCM = False
                        chkARRcm.Checked = False
                    Else
                        arredCM = True
                    End If
                End If
            Else
                ' With the option unticked, both flags are cleared at once. They are cleared again
                ' below because arredCM is False.
                Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET ArredondaCM = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
                Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET TConhece = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
                arredCM = False
            End If
            '----------------------------------------------------------------------------
            If Factura_MultiplosCheckBox.Checked Then
                ' Same multiple-invoice confirmation as the other save buttons. The box is cleared
                ' on cancel before the configuration row is committed.
                Dim frm As New TermoFtMultiplos()
                If frm.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Factura_MultiplosCheckBox.Checked = False
                End If
            End If
            Me.Validate()
            Me.CONFIGURACOESBindingSource.EndEdit()
            ' The adapter writes the whole configuration row from the dataset. The direct flag
            ' updates below run after it, so their values are the ones left in the table.
            Me.CONFIGURACOESTableAdapter.Update(Me.BrirobexDataSet.CONFIGURACOES)

            ' ArredondaCM and TConhece are always set together: both 1 when rounding is on and
            ' accepted, both 0 otherwise.
            If arredCM = True Then
                Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET ArredondaCM = 1", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
                Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET TConhece = 1", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
            Else
                Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET ArredondaCM = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
                Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET TConhece = 0", "", "Erro ao actualizar termo de conhecimento do arredondamento ao cm!")
            End If
            If chkDesctonta_Topos_Perfil.Checked Then
                ' The option is passed as the text "True" or "False". The called method matches
                ' only "True"; any other text counts as off.
                Set_Desconta_Topos_Perfil("True")
            Else
                Set_Desconta_Topos_Perfil("False")
            End If

            '---------------------------------------------------------------------------------------------
            'GET TAXA CAMBIO
            Dim erro_Cambio As Boolean = False
            Dim taxa As String = String.Empty
            ' Both currency codes fall back to "EUR" if their query fails. When both come back as
            ' EUR, the request asks for the EUR-to-EUR pair.
            Dim moedaprincipal As String = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT CurrencyCode FROM Empresa", "", "Erro ao verificar moeda principal!", "EUR")
            Dim moedasecundaria As String = Funcoes_Partilhadas.Executa_Query_Retorna_Scalar_String("SELECT MoedaSec FROM CONFIGURACOES", "", "Erro ao verificar moeda secundária!", "EUR")
            ' Any failure from here on is caught below: network errors, an unexpected reply shape
            ' or a missing node. It sets erro_Cambio so the table is left unchanged.
            Try
                Dim cambio As Double = 0
                If Double.TryParse("1", cambio) Then
                    ' The pair is the two codes joined with no separator. For main EUR and
                    ' secondary USD the query asks for pair "EURUSD".
                    Dim url As String = String.Format("http://query.yahooapis.com/v1/public/yql?q=select * from yahoo.finance.xchange where pair in (""{0}{1}"")&env=store://datatables.org/alltableswithkeys", moedaprincipal, moedasecundaria)
                    Dim client As New WebClient()
                    Dim response As String = client.DownloadString(url)
                    ' The rate element is renamed "rates" and the closing query tag is removed.
                    ' For pair EURUSD, the element whose id is "EURUSD" becomes a plain "rates"
                    ' element, so the XPath below can reach its Rate child.
                    response = response.Replace("rate id=""" & moedaprincipal & moedasecundaria & """", "rates").Replace("/rate", "/rates").Replace("</query>", "")
                    ' Cuts the text from the opening query element up to, but not including, the
                    ' results element. What remains parses with results as the root. If either
                    ' marker is missing, IndexOf returns -1 and the Remove call throws into the
                    ' Catch.
                    response = response.Remove(response.IndexOf("<query"), response.IndexOf("<results>") - response.IndexOf("<query"))
                    Dim xmlDoc As New XmlDocument()
                    xmlDoc.LoadXml(response)
                    ' Takes the text of the first Rate under results/rates. If the node is
                    ' missing, SelectSingleNode yields Nothing and the InnerText access throws,
                    ' which is caught.
                    taxa = xmlDoc.SelectSingleNode("//results/rates/Rate").InnerText
                End If
            Catch
                BrirobexComponents.MessageBox.Show("Erro ao verificar taxa de cambio para moeda secudária!" & vbLf & vbCr & "Por favor verificar ligação à internet.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                erro_Cambio = True
            End Try
            ' If the download failed, or the rate text does not parse, the rate stored in
            ' TIPO_MOEDA is left as it was.
            If erro_Cambio = False Then
                Dim valorCambio As Double
                ' Commas are turned into dots, and the text is parsed with the invariant culture.
                ' A reply of "1,0845" or "1.0845" gives 1.0845 whatever the machine's regional
                ' settings are.
                If Double.TryParse(taxa.Replace(",", "."), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, valorCambio) Then
                    ' The value is written with the invariant culture so the SQL gets a dot
                    ' decimal, e.g. 1.0845. Apostrophes in the currency code are doubled to keep
                    ' the quoted literal intact.
                    Executa_Query_Sem_Retorno_Sem_OK("UPDATE TIPO_MOEDA SET CAMBIO = " & valorCambio.ToString(Globalization.CultureInfo.InvariantCulture) & " WHERE CODIGO = '" & moedasecundaria.Replace("'", "''") & "'", "", "Erro ao actualizar valor do cambio para a moeda secundária!")
                End If
            End If
            '------------------------------------------------------------------
            Select Case My.Settings.idioma
                ' Only these four language codes show a confirmation. Any other value of idioma,
                ' including "es-ES", saves silently.
                Case Is = "it-IT"
                    BrirobexComponents.MessageBox.Show("Alterações gravadas com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Is = "fr-FR"
                    BrirobexComponents.MessageBox.Show("Alterações gravadas com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Is = "en-EN"
                    BrirobexComponents.MessageBox.Show("Changes saved successfully.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case Is = "pt-PT"
                    BrirobexComponents.MessageBox.Show("Alterações gravadas com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Sets both profile-end discounts on the configuration table. For "True" it writes RT = 22 and
    ''' INC = 26; any other value writes 0 to both.
    ''' </summary>
    Private Sub Set_Desconta_Topos_Perfil(ByVal Opcao As String)
        Dim Con As SqlClient.SqlConnection = Nothing
        Dim strConn As String = My.Settings.BrirobexConnectionString

        Dim Cmd As SqlClient.SqlCommand, Cmd2 As SqlClient.SqlCommand
        Dim Str_Sql As String
        Dim Str_Sql2 As String
        Try

            ' One connection is shared by both commands. It is opened once just before they run
            ' and closed in Finally.
            Con = New SqlClient.SqlConnection(strConn)
            Cmd = New SqlClient.SqlCommand
            Cmd2 = New SqlClient.SqlCommand

            If Opcao = "True" Then
                Str_Sql = "UPDATE CONFIGURACOES SET Desconto_Topos_RT = 22"
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = Str_Sql
                Cmd.Connection = Con

                Str_Sql2 = "UPDATE CONFIGURACOES SET Desconto_Topos_INC = 26"
                Cmd2.CommandType = CommandType.Text
                Cmd2.CommandText = Str_Sql2
                Cmd2.Connection = Con
            Else
                Str_Sql = "UPDATE CONFIGURACOES SET Desconto_Topos_RT = 0"
                Cmd.CommandType = CommandType.Text
                Cmd.CommandText = Str_Sql
                Cmd.Connection = Con

                Str_Sql2 = "UPDATE CONFIGURACOES SET Desconto_Topos_INC = 0"
                Cmd2.CommandType = CommandType.Text
                Cmd2.CommandText = Str_Sql2
                Cmd2.Connection = Con
            End If
            Con.Open()
            ' The RT update runs first. If it throws, the INC update is skipped and the error
            ' message is shown, so the two columns can end up out of step.
            Cmd.ExecuteNonQuery()
            Cmd2.ExecuteNonQuery()
            '-------------------------------------------------------------------------
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro ao actualizar marcar opção de descontar topos do perfil decorativo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            'Fecha ligação
            Con.Close()

        End Try
    End Sub

    ''' <summary>
    ''' Opens the double-clicked report in the FastReport designer. The file path is the Reports
    ''' folder plus the item's text, which the tab handler sets to the bare file name.
    ''' </summary>
    Private Sub ListView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseDoubleClick
        Dim mReport As New Report
        Try
            ' With no selected item, SelectedItems(0) throws. That case lands in the Catch too and
            ' shows the "not found" message.
            mReport.Load(My.Settings.Reports.ToString & "\" & ListView1.SelectedItems(0).Text)
            ' Every data connection stored in the report is pointed at the application's current
            ' database. The designer then previews against that database and not the one saved in
            ' the file.
            For i As Integer = 0 To mReport.Dictionary.Connections.Count - 1
                mReport.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            Select Case My.Settings.idioma
                Case Is = "it-IT"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case Is = "fr-FR"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case Is = "en-EN"
                    BrirobexComponents.MessageBox.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case Is = "pt-PT"
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Case Is = "es-ES"
                    BrirobexComponents.MessageBox.Show("Archivo no encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Select
            ' Leaves before Design, so no designer opens when the load or connection setup failed.
            Exit Sub
        End Try
        mReport.Design()
    End Sub

    ''' <summary>
    ''' Only the tab at index 4 fills the report list. The list is cleared and rebuilt on each click
    ''' on that tab, so it shows the folder's current files.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        Dim i As Integer
        If TabControl1.SelectedIndex = 4 Then
            ListView1.Items.Clear()
            Try
                Dim lastM, fname As String
                ' Lists every file in the Reports folder, with no filter by extension. A missing
                ' or inaccessible folder throws and shows the error below.
                For Each foundFile As String In System.IO.Directory.GetFiles(My.Settings.Reports.ToString & "\")
                    lastM = System.IO.File.GetLastWriteTime(foundFile).ToString()
                    fname = foundFile
                    ' The item text is the part after the last backslash, and the full path is
                    ' stored as the item key. For C:\Rep\Fatura.frx the text is "Fatura.frx".
                    ListView1.Items.Add(fname.Substring(fname.LastIndexOf("\"c) + 1), fname)
                    ' i counts the items added since the Clear, so it indexes the item just added.
                    ' That item gets the file's last write time as its second column.
                    ListView1.Items(i).SubItems.Add(lastM)
                    i += 1
                Next
            Catch ex As Exception
                BrirobexComponents.MessageBox.Show("Erro ao verificar ficheiros de relatórios de impressao!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Saves the production capacities, then the configuration row, then locks the capacity boxes
    ''' again. Editing has to be reopened by double-clicking a box.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        If Factura_MultiplosCheckBox.Checked Then
            Dim frm As New TermoFtMultiplos()
            If frm.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Factura_MultiplosCheckBox.Checked = False
            End If
        End If
        Me.Validate()
        ' Capacities are committed and written before the configuration row, with the same
        ' EndEdit-then-Update order used elsewhere.
        Me.CAPACIDADES_PRODBindingSource.EndEdit()
        Me.CAPACIDADES_PRODTableAdapter.Update(Me.BrirobexDataSet.CAPACIDADES_PROD)
        Me.CONFIGURACOESBindingSource.EndEdit()
        Me.CONFIGURACOESTableAdapter.Update(Me.BrirobexDataSet.CONFIGURACOES)
        '----------------------------------------------------------------------------
        'bloqueia edição
        C_Vidro_SimpTextBox.ReadOnly = True
        C_Vidro_DupTextBox.ReadOnly = True
        C_Vidro_Simp_UnTextBox.ReadOnly = True
        C_Vidro_Dup_UnTextBox.ReadOnly = True
        C_TemperaTextBox.ReadOnly = True
        C_Vidro_SimpTextBox.BackColor = Color.WhiteSmoke
        C_Vidro_DupTextBox.BackColor = Color.WhiteSmoke
        C_TemperaTextBox.BackColor = Color.WhiteSmoke
        C_Vidro_Dup_UnTextBox.BackColor = Color.WhiteSmoke
        C_Vidro_Simp_UnTextBox.BackColor = Color.WhiteSmoke
        BrirobexComponents.MessageBox.Show("Alterações gravadas com sucesso.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Cancel discards the pending capacity edit in the binding source and puts every capacity box
    ''' back into the locked, grey state.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Me.CAPACIDADES_PRODBindingSource.CancelEdit()

        'bloqueia edição modif
        C_Vidro_SimpTextBox.ReadOnly = True
        C_Vidro_DupTextBox.ReadOnly = True
        C_TemperaTextBox.ReadOnly = True
        C_Vidro_Simp_UnTextBox.ReadOnly = True
        C_Vidro_Dup_UnTextBox.ReadOnly = True
        C_Vidro_SimpTextBox.BackColor = Color.WhiteSmoke
        C_Vidro_DupTextBox.BackColor = Color.WhiteSmoke
        C_TemperaTextBox.BackColor = Color.WhiteSmoke
        C_Vidro_Dup_UnTextBox.BackColor = Color.WhiteSmoke
        C_Vidro_Simp_UnTextBox.BackColor = Color.WhiteSmoke

    End Sub


    ''' <summary>
    ''' Beige marks a box being edited. A locked box keeps its grey colour when it takes focus.
    ''' </summary>
    Private Sub C_Vidro_SimpTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_Vidro_SimpTextBox.GotFocus
        If C_Vidro_SimpTextBox.ReadOnly = False Then
            C_Vidro_SimpTextBox.BackColor = Color.Beige
        End If
    End Sub

    ''' <summary>
    ''' On leaving an editable box its colour goes back to grey, but it stays editable until save or
    ''' cancel locks it.
    ''' </summary>
    Private Sub C_Vidro_SimpTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_Vidro_SimpTextBox.LostFocus
        If C_Vidro_SimpTextBox.ReadOnly = False Then
            C_Vidro_SimpTextBox.BackColor = Color.WhiteSmoke
        End If
    End Sub

    ''' <summary>
    ''' Double-click is the only way shown to unlock a capacity box. Its whole text is selected so
    ''' the first keystroke replaces the value.
    ''' </summary>
    Private Sub C_Vidro_SimpTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_Vidro_SimpTextBox.MouseDoubleClick
        C_Vidro_SimpTextBox.ReadOnly = False
        C_Vidro_SimpTextBox.BackColor = Color.Beige
        C_Vidro_SimpTextBox.SelectAll()
    End Sub

    ''' <summary>
    ''' Same focus colouring as the single-glass box, applied to the double-glass box.
    ''' </summary>
    Private Sub C_Vidro_DupTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_Vidro_DupTextBox.GotFocus
        If C_Vidro_DupTextBox.ReadOnly = False Then
            C_Vidro_DupTextBox.BackColor = Color.Beige
        End If
    End Sub

    ''' <summary>
    ''' Restores grey on leaving, only while the box is editable.
    ''' </summary>
    Private Sub C_Vidro_DupTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_Vidro_DupTextBox.LostFocus
        If C_Vidro_DupTextBox.ReadOnly = False Then
            C_Vidro_DupTextBox.BackColor = Color.WhiteSmoke
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the double-glass capacity for editing and selects its text.
    ''' </summary>
    Private Sub C_Vidro_DupTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_Vidro_DupTextBox.MouseDoubleClick
        C_Vidro_DupTextBox.ReadOnly = False
        C_Vidro_DupTextBox.BackColor = Color.Beige
        C_Vidro_DupTextBox.SelectAll()
    End Sub

    ''' <summary>
    ''' Same focus colouring, applied to the tempering capacity box.
    ''' </summary>
    Private Sub C_TemperaTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_TemperaTextBox.GotFocus
        If C_TemperaTextBox.ReadOnly = False Then
            C_TemperaTextBox.BackColor = Color.Beige
        End If
    End Sub

    ''' <summary>
    ''' Restores grey on leaving, only while the box is editable.
    ''' </summary>
    Private Sub C_TemperaTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_TemperaTextBox.LostFocus
        If C_TemperaTextBox.ReadOnly = False Then
            C_TemperaTextBox.BackColor = Color.WhiteSmoke
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the tempering capacity for editing and selects its text.
    ''' </summary>
    Private Sub C_TemperaTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_TemperaTextBox.MouseDoubleClick
        C_TemperaTextBox.ReadOnly = False
        C_TemperaTextBox.BackColor = Color.Beige
        C_TemperaTextBox.SelectAll()
    End Sub

    ''' <summary>
    ''' Choosing square metres unticks per-unit and enables only the m² capacity boxes. Unticking
    ''' this box does nothing, so both options can end up unticked with the last enable state kept.
    ''' </summary>
    Private Sub Usar_m2CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Usar_m2CheckBox.CheckedChanged
        If Usar_m2CheckBox.Checked = True Then
            ' Setting the other box to False raises its CheckedChanged. That handler does nothing
            ' when unticked, so the two handlers do not loop.
            Usar_UnCheckBox.Checked = False
            C_Vidro_Simp_UnTextBox.Enabled = False
            C_Vidro_Dup_UnTextBox.Enabled = False
            C_Vidro_SimpTextBox.Enabled = True
            C_Vidro_DupTextBox.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Mirror of the m² handler: choosing per-unit disables the m² boxes and enables the unit
    ''' boxes.
    ''' </summary>
    Private Sub Usar_UnCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Usar_UnCheckBox.CheckedChanged
        If Usar_UnCheckBox.Checked = True Then
            Usar_m2CheckBox.Checked = False
            C_Vidro_SimpTextBox.Enabled = False
            C_Vidro_DupTextBox.Enabled = False
            C_Vidro_Simp_UnTextBox.Enabled = True
            C_Vidro_Dup_UnTextBox.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same focus colouring, applied to the single-glass per-unit box.
    ''' </summary>
    Private Sub C_Vidro_Simp_UnTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_Vidro_Simp_UnTextBox.GotFocus
        If C_Vidro_Simp_UnTextBox.ReadOnly = False Then
            C_Vidro_Simp_UnTextBox.BackColor = Color.Beige
        End If
    End Sub

    ''' <summary>
    ''' Restores grey on leaving, only while the box is editable.
    ''' </summary>
    Private Sub C_Vidro_Simp_UnTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_Vidro_Simp_UnTextBox.LostFocus
        If C_Vidro_Simp_UnTextBox.ReadOnly = False Then
            C_Vidro_Simp_UnTextBox.BackColor = Color.WhiteSmoke
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the single-glass per-unit capacity for editing and selects its text.
    ''' </summary>
    Private Sub C_Vidro_Simp_UnTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_Vidro_Simp_UnTextBox.MouseDoubleClick
        C_Vidro_Simp_UnTextBox.ReadOnly = False
        C_Vidro_Simp_UnTextBox.BackColor = Color.Beige
        C_Vidro_Simp_UnTextBox.SelectAll()
    End Sub

    ''' <summary>
    ''' Same focus colouring, applied to the double-glass per-unit box.
    ''' </summary>
    Private Sub C_Vidro_Dup_UnTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_Vidro_Dup_UnTextBox.GotFocus
        If C_Vidro_Dup_UnTextBox.ReadOnly = False Then
            C_Vidro_Dup_UnTextBox.BackColor = Color.Beige
        End If
    End Sub

    ''' <summary>
    ''' Restores grey on leaving, only while the box is editable.
    ''' </summary>
    Private Sub C_Vidro_Dup_UnTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles C_Vidro_Dup_UnTextBox.LostFocus
        If C_Vidro_Dup_UnTextBox.ReadOnly = False Then
            C_Vidro_Dup_UnTextBox.BackColor = Color.WhiteSmoke
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the double-glass per-unit capacity for editing and selects its text.
    ''' </summary>
    Private Sub C_Vidro_Dup_UnTextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C_Vidro_Dup_UnTextBox.MouseDoubleClick
        C_Vidro_Dup_UnTextBox.ReadOnly = False
        C_Vidro_Dup_UnTextBox.BackColor = Color.Beige
        C_Vidro_Dup_UnTextBox.SelectAll()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' Picks the server report folder. The general save uses it for VPN and every connection not
    ''' named Local.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        FolderBrowserDialog1.Description = "Especifique a pasta do servidor onde estão os relatórios."
        FolderBrowserDialog1.ShowNewFolderButton = False
        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowserDialog1.SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop

        ' Show the FolderBrowserDialog.
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
        ' Only OK copies the path. A cancelled dialog leaves the text box unchanged.
        If (result = Windows.Forms.DialogResult.OK) Then
            LocReportsTextBox.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
    ''' <summary>
    ''' Picks the local report folder. The general save uses it when the connection name starts with
    ''' "Local".
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        FolderBrowserDialog1.Description = "Especifique a pasta local onde estão os relatórios."
        FolderBrowserDialog1.ShowNewFolderButton = False
        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowserDialog1.SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop

        ' Show the FolderBrowserDialog.
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            LocReportsExpressTextBox.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Saves the accounting options. The combo's binding is written explicitly so its selection
    ''' reaches the dataset before EndEdit.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If Factura_MultiplosCheckBox.Checked Then
            Dim frm As New TermoFtMultiplos()
            If frm.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Factura_MultiplosCheckBox.Checked = False
            End If
        End If
        Me.Validate()
        Me.ContabilidadeComboBox.DataBindings.Item(0).WriteValue()
        ' One trailing backslash is removed, so "C:\Cont\" is stored as "C:\Cont". An empty box is
        ' skipped by the length check, and only a single backslash is removed.
        If ContPathTextBox.Text.Length > 0 AndAlso ContPathTextBox.Text.Substring(ContPathTextBox.Text.Length - 1, 1) = "\" Then
            ContPathTextBox.Text = ContPathTextBox.Text.Remove(ContPathTextBox.Text.Length - 1, 1)
        End If
        Me.CONFIGURACOESBindingSource.EndEdit()
        Me.CONFIGURACOESTableAdapter.Update(Me.BrirobexDataSet.CONFIGURACOES)
    End Sub

    ''' <summary>
    ''' Discards the pending edit of the configuration row. It does not undo values already written
    ''' by an earlier save.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Me.CONFIGURACOESBindingSource.CancelEdit()
    End Sub

    ''' <summary>
    ''' Chooses the destination folder for the accounting export file. The save handler strips a
    ''' trailing backslash from it.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FolderBrowserDialog1.Description = "Especifique a pasta de destino do ficheiro da contabilidade"
        FolderBrowserDialog1.ShowNewFolderButton = False
        FolderBrowserDialog1.RootFolder = Environment.SpecialFolder.Desktop
        FolderBrowserDialog1.SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop

        ' Show the FolderBrowserDialog.
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
        If (result = Windows.Forms.DialogResult.OK) Then
            ContPathTextBox.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Index 0 locks the path box and disables its browse button. Any other choice makes both
    ''' usable.
    ''' </summary>
    Private Sub ContabilidadeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContabilidadeComboBox.SelectedIndexChanged
        If ContabilidadeComboBox.SelectedIndex = 0 Then
            ContPathTextBox.ReadOnly = True
            Button4.Enabled = False
        Else
            ContPathTextBox.ReadOnly = False
            Button4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The group box is usable only while section printing is ticked. The general save requires at
    ''' least one section in that case.
    ''' </summary>
    Private Sub PrintDocSeccaoCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintDocSeccaoCheckBox.CheckedChanged
        If PrintDocSeccaoCheckBox.Checked = True Then
            GroupBox9.Enabled = True
        Else
            GroupBox9.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clears both save-in-progress flags in the configuration table. The access code is asked for
    ''' only when the stored value for the option key differs from SimpleCrypt of the fixed text.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If GetOptionPWD("DesboqueiaGravacoes") = SimpleCrypt("NADA") Then
            If BrirobexComponents.MessageBox.Show("Atenção, só deverá efectuar este passo caso a gravação esteja bloqueada à mais de 2 minutos!" & vbNewLine & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Both GRAVACURSO and GRAVALINHACURSO are reset in one statement, and only after
                ' the user confirms the warning.
                Executa_Query_Sem_Retorno_Com_OK("UPDATE CONFIGURACOES SET GRAVACURSO = 0, GRAVALINHACURSO = 0", "Gravação de documentos desbloqueada.", "Erro ao desbloquear gravação de documentos!")
            End If
        Else
            Dim frm As New OptionPWD("DesboqueiaGravacoes", "Digite o código de segurança :")
            ' Only an OK result from the code dialog leads to the same confirmation and reset as
            ' the branch above.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                If BrirobexComponents.MessageBox.Show("Atenção, só deverá efectuar este passo caso a gravação esteja bloqueada à mais de 2 minutos!" & vbNewLine & "Deseja continuar?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Executa_Query_Sem_Retorno_Com_OK("UPDATE CONFIGURACOES SET GRAVACURSO = 0, GRAVALINHACURSO = 0", "Gravação de documentos desbloqueada.", "Erro ao desbloquear gravação de documentos!")
                End If
            End If
        End If
    End Sub

End Class
