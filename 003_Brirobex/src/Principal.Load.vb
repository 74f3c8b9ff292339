' Prepares the main ribbon form once when it loads, before the user can act, since the ribbon
' stays disabled until the last step. It reads and checks the licence, compares the local clock
' with the database server and then with internet time, and turns the automatic update timer on or
' off. It then announces unread messages and enables or hides ribbon commands by licensed module,
' user level, company name and security settings. When configured, it downloads an exchange rate
' for the secondary currency and writes it to the currency table. Order matters: later blocks
' override earlier ones, so the company rule, the level-4 rule and SecurityAppSection decide the
' final state of the controls they touch.
Imports System.ServiceProcess
Imports DevComponents.DotNetBar
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports Microsoft.Reporting.WinForms
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Management
Imports System.Security.Cryptography
Imports System.Xml
Imports Microsoft.Win32
Imports DevComponents.DotNetBar.SuperGrid
Imports System.Net
Imports System.Net.Mime
Imports MessageBox = BrirobexComponents.MessageBox


Partial Public Class Principal
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private Sub Principal_Load(sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'desabilitar controlos até carregamento completo do formulário
        RibbonControl1.Enabled = False

        ' Get_Pais is compared as an exact string; only "Angola" or "Brasil" relabel the two sales
        ' buttons, and any other value keeps the designer text.
        Dim TipoEntidade = Get_Pais()

        If TipoEntidade = "Angola" OrElse TipoEntidade = "Brasil" Then
            ButtonItem34.Text = "Vendas a Dinheiro"
            ButtonItem89.Text = "Vendas a Dinheiro"
        End If

        'Imprimir Notificaçao de incumprimento de Credito
        ButtonItem57.Visible = False

        RExpand = True

        'desabilitar X no form
        m_blnCloseEnabled = True
        ' After these two assignments the flag is False, and that value is what EnableCloseButton
        ' receives along with the form's window handle.
        m_blnCloseEnabled = Not m_blnCloseEnabled

        Call EnableCloseButton(Me.Handle.ToInt32, m_blnCloseEnabled)

        ' sair is reset here and becomes True only on the invalid licence-date branch, just before
        ' Application.Exit.
        sair = False
        'Escrever no Log

        Escreve_Log(Me.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "INICIAR SOFTWARE (" & Me.lblBuild.Text & ")")
        ' Both log calls use the same build label text, so the start entry and the version log
        ' carry the same build string.
        Escreve_Log_Version(Me.lblBuild.Text)

        'Actualizar String de ligação de updater
        Actualiza_updater_Connection_String(My.Settings.BrirobexConnectionString)

        ' The licence is read before the date and validity checks below run.
        Ler_Licenca()

        ' Val turns the result into a number; a non-numeric string gives 0, which passes the >= 0
        ' test.
        If Val(CStr(Verifica_Validade_Data())) >= 0 Then
            Actualiza_Data_Licenca_Actual()
        Else
            MessageBox.Show("Data de licença inválida.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

            sair = True
            ' Application.Exit does not stop this handler, so execution continues through the rest
            ' of the load steps.
            Application.Exit()
        End If

        'VALIDA SE TEMPO DE LICENÇA VÁLIDA
        'INCIO
        Dim ValidadeMsg As String = Verifica_Validade_Licensa()
        ' The value is read as days: 0 or more shows the expired error without closing; -29 to -1
        ' warns with the days left, e.g. "-12" gives "expira dentro de 12 dias"; -30 or lower
        ' shows nothing.
        If Val(ValidadeMsg) >= 0 Then
            MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Val(ValidadeMsg) > -30 And Val(ValidadeMsg) < 0 Then
            MessageBox.Show("Validade da licença de utilização expira dentro de " & Val(ValidadeMsg) * -1 & " dias.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        'FIM


        Dim oModelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)

        ' A failure to open the context only warns and skips both the server-time and
        ' internet-time checks.
        If Not oModelContext.Open() Then
            MessageBox.Show("Erro ao aceder a base de dados para consulta de hora de servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim currentTime As DateTime? = oModelContext.GetDate()
            If IsNothing(currentTime) Then
                MessageBox.Show("Erro ao obter hora do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' The absolute value makes a server ahead or behind count the same; e.g. local
                ' 10:00:00 and server 10:01:05 give 65 seconds and the warning, and the internet
                ' check runs only when the drift is 60 seconds or less.
                Dim secondsDiff As Long = Math.Abs(DateDiff(DateInterval.Second, Date.Now, currentTime.Value))

                If secondsDiff > 60 Then ' Caso exista uma diferença superior a 1 minuto entre a hora local e a hora do servidor
                    MessageBox.Show("A Hora Local e a Hora do Servidor apresentam uma diferença superior a 60 segundos!" & vbNewLine & _
                       "Poderá ter dificuldades em emitir documentos ou comunicar guias à AT.",
                       Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    Dim internetTime As New BrirobexInternetServices.BrirobexInternetTime ' Validar hora da internet
                    ' A failure here shows an error but does not stop the sync test below, so a
                    ' second message can follow.
                    If Not internetTime.FilterServers() Then
                        Dim msg = "Erro ao verificar servidores para sincronização de Data e Hora com a Internet!" & vbNewLine & _
                                  "Poderá ter dificuldades em emitir documentos ou comunicar guias à AT."
                        If Not IsNothing(internetTime.Exception) Then
                            msg = msg & " (" & internetTime.Exception.Message & ")."
                        End If
                        MessageBox.Show(msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                    End If
                    ' A stored exception picks the error-detail messages; without one the plain
                    ' drift warning is shown.
                    If Not internetTime.IsLocalAndInternetDateTimeSync Then ' Caso exista uma diferença superior a 30 segundos entre a hora local e a hora da internet
                        If Not IsNothing(internetTime.Exception) Then ' Caso ocorra uma excepção
                            MessageBox.Show("Erro ao verificar a Hora da Internet!" & vbNewLine & "Poderá ter dificuldades em emitir documentos ou comunicar guias à AT. (" & internetTime.Exception.Message & ").", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            MessageBox.Show(internetTime.NtpFilteredServers.Length, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Else
                            MessageBox.Show("A Hora do Posto e a Hora da Internet apresentam uma diferença superior a 30 segundos!" & vbNewLine & _
                       "Poderá ter dificuldades em emitir documentos ou comunicar guias à AT.",
                       Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    End If
                End If
            End If
        End If

        'Actualizações Automaticas Activas ?
        If Executa_Query_Retorna_Scalar_Boolean("SELECT Actualiza_Automatico FROM CONFIGURACOES", "", "Erro ao verificar estado das actualizações automáticas!", False) Then
            ' CheckUpdate runs once now; TempoActualiza is zeroed in both branches, and a failed
            ' configuration query falls back to False, which leaves the timer off.
            CheckUpdate()
            TempoActualiza = 0
            Timer_Actualiza.Enabled = True
        Else
            TempoActualiza = 0
            Timer_Actualiza.Enabled = False
        End If

        ' Administrator rights are granted by exact user-name match in three languages.
        If Me.lblUser.Text = "Administrador" Or Me.lblUser.Text = "Administrator" Or Me.lblUser.Text = "Amministratore" Then
            ButtonX27.Enabled = True
            ButtonX28.Enabled = True
        Else
            ButtonX27.Enabled = False
            ButtonX28.Enabled = False
        End If


        Me.ON_USERS2TableAdapter.Fill(Me.BrirobexDataSet.ON_USERS2)

        LogOff = False
        DelPass = False

        'Somas
        Dim SMSS As Integer

        ' Doubling apostrophes keeps a name like O'Neil inside the SQL literal; LIKE is given no
        ' wildcards of its own, so it matches the name, and a failed query returns 0 so no toast
        ' appears.
        SMSS = Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM SMSS WHERE SMSTO LIKE '" & Me.lblUser.Text.Replace("'", "''") & "' AND VISTO = '0'", "", "Erro ao verificar mensagens novas!", 0)
        If SMSS > 0 Then
            ' The toast gets 5000 as its first argument and a fixed 405 by 127 size.
            Dim toast5 As Brirobex.ToastFormSMS = New ToastFormSMS(5000, "Tem " & SMSS.ToString & " mensagens novas na caixa postal. Deseja visualizar agora?", True)
            toast5.Height = 127
            toast5.Width = 405
            toast5.Show()
        End If


        ' This setting of ButtonX22 is overwritten by the invoicing block below, which sets it in
        ' both branches.
        If GetContabilidade() = "Infologia" Then
            ButtonX22.Enabled = True
        Else
            ButtonX22.Enabled = False
        End If

        ' The first character of the level label marks level "4" users, who get no MenuPrincipal
        ' child form and lose the main tabs further down; an empty label would make Substring
        ' throw.
        If lbluserLevel.Text.Substring(0, 1) <> "4" Then
            Me.AddChildForm(Of MenuPrincipal)(sender, True, Nothing)
        End If

        'Avisos de contadores
        Dim Mes = Date.Today.Month.ToString
        ' Month and day are zero-padded so the text comparison works; e.g. 3 January gives Mes
        ' "01" and Dia "03".
        Dim Dia = Date.Today.Day.ToString

        If Mes.Length = 1 Then
            Mes = "0" & Mes
        End If
        If Dia.Length = 1 Then
            Dia = "0" & Dia
        End If

        ' The counter-reset reminder appears at every login during 1 to 5 January.
        If Mes = "01" And (Dia = "01" Or Dia = "02" Or Dia = "03" Or Dia = "04" Or Dia = "05") Then
            MessageBox.Show("Falar com responsável para inicializar contadores de documentos com o valor 1 para iniciar novo período de facturação." & vbLf & vbCr & "Não pode criar documentos enquanto não inicializar os contadores para o novo período de facturação." & vbLf & vbCr & "Se já fez a inicialização dos contadores, ignore esta mensagem.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        'Fim
        If Verifica_Modulo_Facturacao() = True Then
            ' Both branches switch the same invoicing commands and the RibbonTabItem5 tab
            ' together, so a new invoicing command needs a line in each list.
            ButtonItem26.Enabled = True
            ButtonItem30.Enabled = True
            ButtonItem32.Enabled = True
            ButtonItem33.Enabled = True
            ButtonItem34.Enabled = True
            BtnFacturasRecibo.Enabled = True
            BtnDownPayments.Enabled = True
            RibbonTabItem5.Visible = True
            ButtonItem44.Enabled = True
            ButtonItem64.Enabled = True
            ButtonItem67.Enabled = True
            ButtonItem68.Enabled = True
            ButtonItem84.Enabled = True
            ButtonItem65.Enabled = True
            ButtonItem92.Enabled = True
            ButtonItem48.Enabled = True
            ButtonItem95.Enabled = True
            ButtonItem105.Enabled = True
            ButtonItem51.Enabled = True
            ButtonItem103.Enabled = True
            ButtonItem104.Enabled = True
            ButtonItem51.Enabled = True
            ButtonItem101.Enabled = True
            ButtonItem80.Enabled = True
            ButtonX21.Enabled = True
            ButtonX22.Enabled = True
            ButtonX35.Enabled = True
            ButtonItem50.Enabled = True
            ButtonItem47.Enabled = True
            ButtonItem38.Enabled = True
            ButtonItem8.Enabled = True
        Else
            ButtonItem26.Enabled = False
            ButtonItem30.Enabled = False
            ButtonItem30.Enabled = False
            ButtonItem32.Enabled = False
            ButtonItem33.Enabled = False
            ButtonItem34.Enabled = False
            BtnFacturasRecibo.Enabled = False
            BtnDownPayments.Enabled = False
            RibbonTabItem5.Visible = False
            ButtonItem44.Enabled = False
            ButtonItem64.Enabled = False
            ButtonItem67.Enabled = False
            ButtonItem68.Enabled = False
            ButtonItem84.Enabled = False
            ButtonItem65.Enabled = False
            ButtonItem92.Enabled = False
            ButtonItem48.Enabled = False
            ButtonItem95.Enabled = False
            ButtonItem105.Enabled = False
            ButtonItem51.Enabled = False
            ButtonItem103.Enabled = False
            ButtonItem104.Enabled = False
            ButtonItem51.Enabled = False
            ButtonItem101.Enabled = False
            ButtonItem80.Enabled = False
            ButtonX21.Enabled = False
            ButtonX22.Enabled = False
            ButtonX35.Enabled = False
            ButtonItem50.Enabled = False
            ButtonItem47.Enabled = False
            ButtonItem38.Enabled = False
            ButtonItem8.Enabled = False
        End If

        ' The guides module controls ButtonItem31 alone.
        If Verifica_Modulo_Guias() = True Then
            ButtonItem31.Enabled = True
        Else
            ButtonItem31.Enabled = False
        End If


        ' The purchases tab and its four commands follow the module, but the company rule below
        ' can override them.
        If Verifica_Modulo_Compras() = True Then
            RibbonTabItem3.Visible = True
            ButtonItem27.Enabled = True
            ButtonItem99.Enabled = True
            ButtonItem102.Enabled = True
            ButtonItem108.Enabled = True
        Else
            RibbonTabItem3.Visible = False
            ButtonItem27.Enabled = False
            ButtonItem99.Enabled = False
            ButtonItem102.Enabled = False
            ButtonItem108.Enabled = False
        End If

        ' With the production module ButtonX27 and ButtonX28 keep the administrator-name rule set
        ' earlier; without it they are disabled.
        If Verifica_Modulo_Producao() = True Then
            ButtonX26.Enabled = True
        Else
            ButtonX28.Enabled = False
            ButtonX27.Enabled = False
            ButtonX26.Enabled = False

            If Not Verifica_Modulo_ControloProducao() = True Then

            End If

        End If

        ' The two production-order buttons follow the production-control module on their own,
        ' whatever the production module result above.
        If Verifica_Modulo_ControloProducao() = True Then
            ButtonItem7.Enabled = True 'encomendas prevista para produçao
            ButtonItem12.Enabled = True 'encomendas não prevista para produçao
        Else
            ButtonItem7.Enabled = False 'encomendas prevista para produçao
            ButtonItem12.Enabled = False 'encomendas não prevista para produçao
        End If


        ' For one specific company name the purchases tab is hidden while ButtonItem27 stays
        ' enabled; because this runs after the module checks it also overrides ButtonItem8 from
        ' the invoicing block, and ButtonItem49 is set only here.
        If Verifica_Empresa() = "Exemplo Vidros S.A." Then
            RibbonTabItem3.Visible = False

            ButtonItem27.Enabled = True

            ButtonItem99.Enabled = False
            ButtonItem102.Enabled = False
            ButtonItem108.Enabled = False


            ButtonItem8.Enabled = False
            ButtonItem49.Enabled = False
        End If
        ' Budgets need both the budgets and the invoicing modules; VB And calls both functions
        ' before combining them.
        If Verifica_Modulo_Orcamentos() = True And Verifica_Modulo_Facturacao() = True Then
            ButtonItem28.Enabled = True
        Else
            ButtonItem28.Enabled = False
        End If


        ' Level 4 hides tabs 1 to 5 regardless of the module results above, selects RibbonTabItem6
        ' and shows ButtonItem5, 6, 11 and 13; every other level only hides ButtonItem13.
        If lbluserLevel.Text.Substring(0, 1) = "4" Then
            RibbonTabItem1.Visible = False
            RibbonTabItem2.Visible = False
            RibbonTabItem3.Visible = False
            RibbonTabItem4.Visible = False
            RibbonTabItem5.Visible = False
            ButtonItem38.Visible = False
            RibbonTabItem6.Select()

            SuperTabItem1.Visible = False
            SuperTabItem2.Visible = False
            SuperTabItem3.Visible = False
            SuperTabItem4.Visible = False
            SuperTabItem5.Visible = False
            ButtonItem42.Visible = False

            ButtonItem5.Visible = True
            ButtonItem6.Visible = True
            ButtonItem11.Visible = True
            Me.SuperTabControlPanel6.Visible = False


            ButtonItem13.Visible = True
        Else
            ButtonItem13.Visible = False
        End If

        ' Pending window messages are processed here, before the exchange-rate download below can
        ' block the form.
        Application.DoEvents()

        ' The rate is fetched only when the configuration flag is set; both currency codes default
        ' to "EUR" when their queries fail.
        If Executa_Query_Retorna_Scalar_Boolean("SELECT Actualiza_Cambio_Auto FROM Configuracoes", "", "Erro ao verificar cambio automatico", False) = True Then
            Dim CambioFail As Boolean = False
            Dim Cambio As String = String.Empty

            Dim MoedaPrincipal As String = Executa_Query_Retorna_Scalar_String("SELECT CurrencyCode FROM Empresa", "", "Erro ao verificar moeda principal!", "EUR")
            Dim MoedaSec As String = Executa_Query_Retorna_Scalar_String("SELECT MoedaSec FROM CONFIGURACOES", "", "Erro ao verificar moeda secundária!", "EUR")

            Try
                Dim dummy As Double = 0
                If Double.TryParse("1", dummy) Then

                    ' Retreive Cambio
                    Dim YQL As String = String.Format("http://query.yahooapis.com/v1/public/yql?q=select * from yahoo.finance.xchange where pair in (""{0}{1}"")&env=store://datatables.org/alltableswithkeys", MoedaPrincipal, MoedaSec)
                    Dim WC As New WebClient()
                    Dim Rate As String = WC.DownloadString(YQL)

                    ' The rate element carrying the pair id becomes "rates" and its closing tag
                    ' "/rates", and "</query>" is dropped; the next line cuts everything from
                    ' "<query" up to "<results>", leaving "<results><rates>...</rates></results>"
                    ' as the root for the XPath below.
                    Rate = Rate.Replace("rate id=""" + MoedaPrincipal + MoedaSec + """", "rates").Replace("/rate", "/rates").Replace("</query>", "")
                    Rate = Rate.Remove(Rate.IndexOf("<query"), Rate.IndexOf("<results>") - Rate.IndexOf("<query"))
                    Dim xmlDocument As XmlDocument = New XmlDocument()
                    xmlDocument.LoadXml(Rate)
                    Cambio = xmlDocument.SelectSingleNode("//results/rates/Rate").InnerText
                End If
            Catch
                ' Any failure in the download, the text cutting, the XML load or a missing Rate
                ' node ends here, and CambioFail stops the update.
                MessageBox.Show("Erro ao verificar taxa de cambio para moeda secundária!" & vbLf & vbCr & "Por favor verificar ligação à internet.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                CambioFail = True
            End Try

            Dim CambioValor As Double
            ' Commas become dots and the text must parse with the invariant culture; e.g. "1,0823"
            ' becomes "1.0823", and that text, not CambioValor, goes into the UPDATE.
            If Not CambioFail AndAlso Double.TryParse(Cambio.Replace(",", "."), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, CambioValor) Then
                Executa_Query_Sem_Retorno_Sem_OK("UPDATE TIPO_MOEDA SET CAMBIO = " & Cambio.Replace(",", ".") & " WHERE CODIGO = '" & MoedaSec.Replace("'", "''") & "'", "", "Erro ao actualizar valor do cambio para a moeda secundária!")
            End If
        End If
        ' The nullable result has three outcomes: Nothing shows an error, True shows the
        ' invoice-receipt button, and False leaves its visibility as already set.
        Dim HasInvoiceReceipt? As Boolean = GetHasInvoiceReceiptConfig()
        If IsNothing(HasInvoiceReceipt) Then
            MessageBox.Show("Erro ao verificar Existencia de Módulo de Faturas Recibo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        ElseIf HasInvoiceReceipt.Equals(True) Then
            BtnFacturasRecibo.Visible = True
        End If

        ' The role, seller and client-group labels are filled before SecurityAppSection, which
        ' runs after every module and level rule above.
        lblUserRole.Text = GetSecurityAppUserRole()
        lblSeller.Text = GetSecuritySeller()
        lblClientsGroup.Text = GetSecurityClientsGroup()

        SecurityAppSection()

        ' The ribbon is enabled again only here, at the end of loading, and RibbonBar4 gets a
        ' fixed 800 by 96 size.
        RibbonControl1.Enabled = True
        RibbonBar4.Size = New Size(800, 96)

    End Sub

End Class
