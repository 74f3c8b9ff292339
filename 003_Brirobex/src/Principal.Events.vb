' Click handlers of the ribbon and backstage items that Principal declares and gates in
' SecurityAppSection (Principal.SecurityAppSection.vb) but that had none: each opens what its
' permission key names, the way its sibling items do.
Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Builds the same log line as the Compras handlers write inline. item is late-bound, so any
    ''' object with a Text property will do; one without it fails here at run time, before the
    ''' handler opens anything.
    ''' </summary>
    Private Sub Regista_Click(ByVal item As Object)
        Escreve_Log(lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & CStr(item.Text))
    End Sub

#Region "Tabelas"

    ' FRM.TABELAS.GRUPOS_CLIENTES
    Private Sub ButtonItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem24.Click
        ' The button itself is passed, not sender, so the logged text is ButtonItem24's whatever
        ' sender the handler receives.
        Regista_Click(ButtonItem24)
        Me.AddChildForm(Of Grupos_Clientes)(sender, True, Nothing)
    End Sub

    ' FRM.TABELAS.TIPOS_RAPPEL
    Private Sub ButtonItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem26.Click
        Regista_Click(ButtonItem26)
        Me.AddChildForm(Of Tipos_Rappel)(sender, True, Nothing)
    End Sub

#End Region

#Region "Contas Correntes"

    ' FRM.CONTAS_CORRENTES.CONTROLO_DEB_FORNECEDORES
    Private Sub ButtonItem69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem69.Click
        Regista_Click(ButtonItem69)
        Me.AddChildForm(Of Controlo_Deb_Fornecedores)(sender, True, Nothing)
    End Sub

    ' RPT.CONTAS_CORRENTES.MAPAGERALDEBITOSFORNECEDORES
    Private Sub ButtonItem70_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem70.Click
        Regista_Click(ButtonItem70)
        ' Only the file name is passed; Mostra_Relatorio puts the Reports folder and a backslash
        ' in front, so the name must not carry its own path.
        Mostra_Relatorio("MapaGeralDebitosFornecedores.frx")
    End Sub

    ' RPT.CONTAS_CORRENTES.MAPADEBITOSMENSAL_FOR
    Private Sub ButtonItem71_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem71.Click
        Regista_Click(ButtonItem71)
        Mostra_Relatorio("MapaDebitosMensal_For.frx")
    End Sub

    ' FRM.CONTAS_CORRENTES.CONTACORRENTE_CLIENTESNEW
    Private Sub ButtonItem72_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem72.Click
        Regista_Click(ButtonItem72)
        Me.AddChildForm(Of ContaCorrente_Clientes)(sender, True, Nothing)
    End Sub

    ' FRM.CONTAS_CORRENTES.CONTACORRENTE_FORNECEDORESNEW
    Private Sub ButtonItem73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem73.Click
        Regista_Click(ButtonItem73)
        Me.AddChildForm(Of ContaCorrente_Fornecedores)(sender, True, Nothing)
    End Sub

    ' FRM.CONTAS_CORRENTES.CONTROLO_DEB_CLIENTES
    Private Sub ButtonItem74_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem74.Click
        Regista_Click(ButtonItem74)
        Me.AddChildForm(Of Controlo_Deb_Clientes)(sender, True, Nothing)
    End Sub

    ' RPT.CONTAS_CORRENTES.MAPAGERALDEBITOS
    Private Sub ButtonItem75_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem75.Click
        Regista_Click(ButtonItem75)
        Mostra_Relatorio("MapaGeralDebitos.frx")
    End Sub

    ' RPT.CONTAS_CORRENTES.MAPADEBITOSMENSAL
    Private Sub ButtonItem76_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem76.Click
        Regista_Click(ButtonItem76)
        Mostra_Relatorio("MapaDebitosMensal.frx")
    End Sub

    ''' <summary>Previews a report of the Reports folder as ButtonItem93 does.</summary>
    Private Sub Mostra_Relatorio(ByVal ficheiro As String)
        ' A new report object is made on each call and disposed on both exit paths, so only the
        ' global preview setting carries over from one preview to the next.
        Dim FRX As New FastReport.Report
        Try
            FRX.Load(My.Settings.Reports.ToString & "\" & ficheiro)
            ' With no stored connections the loop does not run and the report keeps its data
            ' sources as loaded; each one present is pointed at the application's database.
            For I = 0 To FRX.Dictionary.Connections.Count - 1
                FRX.Dictionary.Connections(I).ConnectionString = My.Settings.BrirobexConnectionString
            Next
        Catch
            ' Only three languages are tested here: it-IT and fr-FR fall to Case Else and get the
            ' Portuguese text, the same text ButtonItem94 shows for them.
            Select Case My.Settings.idioma
                Case "en-EN"
                    BrirobexComponents.MessageBox.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "es-ES"
                    BrirobexComponents.MessageBox.Show("Archivo no encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case Else
                    BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Select
            ' Disposing before Exit Sub means a failed load leaves the preview settings untouched
            ' and shows nothing.
            FRX.Dispose()
            Exit Sub
        End Try
        ' The integer is converted to the PreviewButtons flags type. Being global, it stays in
        ' force for every later preview that does not set it itself.
        FastReport.Utils.Config.PreviewSettings.Buttons = 8191
        FRX.Show()
        FRX.Dispose()
    End Sub

#End Region

#Region "Outros"

    ' FRM.OUTROS.FRMSAFT10401: the same export as ButtonX35.
    Private Sub ButtonItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem38.Click
        Regista_Click(ButtonItem38)
        ' Regista_Click logs ButtonItem38's text, which is what tells this entry apart from
        ' ButtonX35 in the log.
        AddChildFormArgs(GetType(FrmSaft10401), sender, New Object() {My.Settings.BrirobexConnectionString}, True, Nothing)
    End Sub

    ' FRM.CONFIGURACOES
    Private Sub ButtonItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem42.Click
        Regista_Click(ButtonItem42)
        Me.AddChildForm(Of Configuracoes)(sender, True, Nothing)
    End Sub

    ' FRM.UTILIZADORES.UTILIZADORES: users, their access and permissions.
    Private Sub ButtonX16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX16.Click
        Regista_Click(ButtonX16)
        Me.AddChildForm(Of FrmSecurityAppAccess)(sender, True, Nothing)
    End Sub

    ' FRM.IMPORTAR_EXPORTAR.EXPORTA_INFOLOGIANEW (enabled only when the accounting is "Infologia").
    Private Sub ButtonX22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX22.Click
        Regista_Click(ButtonX22)
        Me.AddChildForm(Of Exporta_InfologiaNew)(sender, True, Nothing)
    End Sub

    ''' <summary>
    ''' FRM.UTILIZADORES.ALT_LOGIN: ends this user's session (its ON_USERS2 row) and starts the
    ''' program again at Login.
    ''' </summary>
    Private Sub ButtonX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX13.Click
        Regista_Click(ButtonX13)
        ' The question is always in Portuguese, whatever the idioma setting.
        If MessageBox.Show("Pretende terminar a sessão e entrar com outro utilizador?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' These two calls run before Restart is tried, so the row is gone even if the restart
            ' then fails and the session carries on.
            ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
            ON_USERS2TableAdapter.Update(BrirobexDataSet.ON_USERS2)
            Try
                sair = True
                ' Any exception from Restart is caught and ignored, and the form stays open under
                ' the same user.
                Application.Restart()
            Catch ex As Exception
            End Try
        End If
    End Sub

#End Region

#Region "Idioma"

    ''' <summary>Saves the language and offers a restart, as ButtonX23 does for Italian.</summary>
    Private Sub Muda_Idioma(ByVal idioma As String, ByVal pergunta As String)
        ' idioma must exactly match one of the codes the Select Case blocks compare: it-IT, fr-FR,
        ' en-EN, pt-PT or es-ES. Any other value falls to their Case Else, the Portuguese text.
        My.Settings.idioma = idioma
        My.Settings.Save()
        ' pergunta is shown as given, so each caller supplies it in the target language, with CR
        ' LF splitting its two sentences.
        If MessageBox.Show(pergunta, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ON_USERS2TableAdapter.DeleteUser(lblUser.Text)
            ON_USERS2TableAdapter.Update(BrirobexDataSet.ON_USERS2)
            Try
                sair = True
                Application.Restart()
            Catch ex As Exception
            End Try
        End If
    End Sub

    ' BTN.IDIOMA.ESPANHOL
    Private Sub ButtonX17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX17.Click
        Regista_Click(ButtonX17)
        ' es-ES selects the Spanish branch of every Select Case shown, such as "Archivo no
        ' encontrado!" for a missing report.
        Muda_Idioma("es-ES", "Es necesario reiniciar el programa para cambiar la configuración." & Chr(13) & Chr(10) & "¿Desea reiniciar ahora?")
    End Sub

    ' BTN.IDIOMA.FRANCES
    Private Sub ButtonX18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX18.Click
        Regista_Click(ButtonX18)
        ' With fr-FR, the messages in these files still show their Portuguese text, because their
        ' fr-FR cases and the Case Else both carry it. Only this prompt is in French.
        Muda_Idioma("fr-FR", "Il est nécessaire de redémarrer le programme pour modifier la configuration." & Chr(13) & Chr(10) & "Voulez-vous redémarrer maintenant ?")
    End Sub

    ' BTN.IDIOMA.INGLES
    Private Sub ButtonX19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX19.Click
        Regista_Click(ButtonX19)
        ' The code is en-EN, not en-US; the Select Case blocks compare this exact string, and any
        ' other value would give the Portuguese messages.
        Muda_Idioma("en-EN", "The program must be restarted to change the configuration." & Chr(13) & Chr(10) & "Do you want to restart now?")
    End Sub

    ' BTN.IDIOMA.PORTUGUES
    Private Sub ButtonX20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX20.Click
        Regista_Click(ButtonX20)
        ' pt-PT and an unknown code show the same Portuguese messages, since each pt-PT case
        ' repeats the Case Else text.
        Muda_Idioma("pt-PT", "É necessário reiniciar o programa para alterar a configuração." & Chr(13) & Chr(10) & "Pretende reiniciar agora ?")
    End Sub

#End Region

End Class
