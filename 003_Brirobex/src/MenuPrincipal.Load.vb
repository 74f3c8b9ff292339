' Builds the main menu's start-up dashboard when the form loads, with all the work running on the
' UI thread before the form is usable. The handler first locks the interactive controls. It sets
' the localized menu captions and chart title, then enables controls according to the modules and
' company the helper calls report. When the invoicing module is present, it counts client cheques
' to deposit, supplier cheques to cash, letras due and letras to reform. Each of these can trigger
' an email at most once per day, tracked by a date stamp in CONFIGURACOES, and each fills one of
' four alert panels. Finally it shows a minimum-stock alert, loads the chart, applies the user's
' security role, unlocks the controls and starts the refresh timer.
Imports System.Drawing.Printing
Imports ADODB
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Media

Partial Public Class MenuPrincipal
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The steps run in a fixed order: lock controls, captions, module gating, dated alerts, stock
    ''' alert, chart, security, unlock, timer. The email calls made directly in here, and every
    ''' count query, delay the moment the form becomes usable. Only the deposit-cheque email runs on
    ''' its own thread.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These controls are switched off before any query runs and switched back on at the end.
        ' This keeps the user from opening menus while the counts and notifications below are
        ' still being worked out.
        Panel1.Enabled = False
        PictureBox1.Enabled = False
        PictureBox2.Enabled = False
        PictureBox3.Enabled = False
        PictureBox15.Enabled = False
        PictureBox14.Enabled = False

        ' The Principal form is maximized and repainted before the slow work starts. Refresh
        ' forces an immediate repaint, which would otherwise wait for the message loop that this
        ' long handler keeps busy.
        Principal.WindowState = FormWindowState.Maximized

        Principal.Refresh()

        ' This one variable is reused for three counts in turn: client cheques to deposit today,
        ' supplier cheques to cash today and products under minimum stock. Each use overwrites the
        ' previous value, so its meaning depends on where it is read.
        Dim count As Integer

        ' Only these five language codes are handled. Any other setting value matches no case,
        ' which leaves MenuSel, DescSel and the chart title with whatever values they already
        ' held.
        Select Case My.Settings.idioma

            ' Each language case has the same shape: menu caption, menu description, then a chart
            ' title picked by the invoicing-module check.
            Case = "it-IT"

                MenuSel = "Vendite"
                DescSel = "Documenti di Vendita"

                ' With invoicing, the chart shows monthly sales; without it, it shows monthly
                ' square metres. The same test chooses the chart loader near the end, so title and
                ' data stay paired.
                If Verifica_Modulo_Facturacao() = True Then
                    Chart1.Titles(0).Text = "VENDITE MENSILI"
                Else
                    Chart1.Titles(0).Text = "M² MENSILI"
                End If

            ' The French case assigns the same MenuSel and DescSel text as the pt-PT case; only
            ' the chart title is French.
            Case = "fr-FR"

                MenuSel = "Vendas"
                DescSel = "Documentos de Venda"

                If Verifica_Modulo_Facturacao() = True Then
                    Chart1.Titles(0).Text = "VENTES MENSUELLES"
                Else
                    Chart1.Titles(0).Text = "M² MENSUELLES"
                End If

            ' The English case uses "en-EN" as its key, so the setting must hold exactly that
            ' string for English captions to appear.
            Case = "en-EN"

                MenuSel = "Sales"
                DescSel = "Sales Documents"

                If Verifica_Modulo_Facturacao() = True Then
                    Chart1.Titles(0).Text = "MONTHLY SALES"
                Else
                    Chart1.Titles(0).Text = "M² MONTHLY"
                End If

            ' Portuguese captions; the same strings are used by the fr-FR case above.
            Case = "pt-PT"

                MenuSel = "Vendas"
                DescSel = "Documentos de Venda"

                If Verifica_Modulo_Facturacao() = True Then
                    Chart1.Titles(0).Text = "VENDAS MENSAIS"
                Else
                    Chart1.Titles(0).Text = "M² MENSAIS"
                End If

            ' Spanish captions and chart titles.
            Case = "es-ES"

                MenuSel = "Ventas"
                DescSel = "Documentos de Venta"

                If Verifica_Modulo_Facturacao() = True Then
                    Chart1.Titles(0).Text = "VENTAS MENSUALES"
                Else
                    Chart1.Titles(0).Text = "M² MENSUALES"
                End If

        End Select

        ' Both branches set Enabled explicitly, so the labels reflect the module check whatever
        ' state the designer left them in. These five labels follow the invoicing module.
        If Verifica_Modulo_Facturacao() = True Then
            Label17.Enabled = True
            Label19.Enabled = True
            Label20.Enabled = True
            Label21.Enabled = True
            Label4.Enabled = True
        Else
            Label17.Enabled = False
            Label19.Enabled = False
            Label20.Enabled = False
            Label21.Enabled = False
            Label4.Enabled = False
        End If

        ' Label18 follows the guias module only.
        If Verifica_Modulo_Guias() = True Then
            Label18.Enabled = True
        Else
            Label18.Enabled = False
        End If

        ' PictureBox2 follows the purchases module.
        If Verifica_Modulo_Compras() = True Then
            PictureBox2.Enabled = True
        Else
            PictureBox2.Enabled = False
        End If

        If Verifica_Modulo_Orcamentos() = True Then
        Else
        End If

        If Verifica_Modulo_Producao() = True Then
        Else
        End If

        ' When Verifica_Empresa returns this one exact company name, PictureBox2 and Label15 are
        ' disabled after the module checks have run. The name must match character for character.
        If Verifica_Empresa() = "Cristalaria Modelo, S.A." Then
            PictureBox2.Enabled = False
            Label15.Enabled = False
        Else

        End If

        Dim mypais As String

        ' The country name from Get_Pais decides one wording change below.
        mypais = Get_Pais()

        ' For these two countries only, Label20 and Label32 get a different caption. For every
        ' other country they keep their designer text. Or evaluates both comparisons, which is
        ' harmless here.
        If mypais = "Angola" Or mypais = "Brasil" Then

            Label20.Text = "Vendas a Dinheiro"
            Label32.Text = "Vendas a Dinheiro"

        End If


        ' Everything from here to the matching Else runs only with the invoicing module: the four
        ' dated alert panels and their emails. Without the module, the Else hides all four panels.
        If Verifica_Modulo_Facturacao() = True Then

            ' Called before any counting, so whatever it does happens ahead of the cheque and
            ' letras checks.
            VerificaGuiasRemessaAFaturar()

            ' Assigning a Date to a String uses the current culture's short date format. That text
            ' is parsed by SQL Server with style 105 (dd-mm-yyyy) and compared against stored
            ' notification stamps. The next query counts client cheques that are not yet
            ' deposited, not in status 'A', and dated before or on today, so overdue cheques are
            ' included in today's figure.
            Dim data_hoje_os As String = Date.Today.Date

            ''''CHEQUES QUE TEM A DEPOSITAR HOJE PARA DAR ENTRADA NO BANCO

            count = Executa_Query_Retorna_Scalar_String("SELECT COUNT(*) FROM PAGAMENTO_AUTO_CLI_CB WHERE PaymentStatus <> 'A' AND (((Cheque = 1) AND Depositado = 0 and DataCheque < CONVERT(SMALLDATETIME, '" & data_hoje_os & "', 105)) or ((Cheque = 1) AND Depositado = 0 and DataCheque = CONVERT(SMALLDATETIME, '" & data_hoje_os & "', 105)))", "", "Erro ao verificar existencia de cheques a depositar hoje!", "")


            '''' VERIFICA SE TEM CHEQUES PARA DEPOSITAR AMANHÃ
            Dim now As Date = CDate(data_hoje_os)
            ' Tomorrow's date is formatted by hand as dd-mm-yyyy to match style 105. For example,
            ' day 9 of month 3 gives "09-03-" followed by the four-digit year. AddDays handles
            ' month and year rollover before the parts are taken.
            Dim data_depositar As Date = now.AddDays(1)

            ' Single-digit days and months get a leading zero, so the string always has two-digit
            ' day and month fields.
            Dim depodia As String = data_depositar.Day.ToString
            If depodia.Length = 1 Then
                depodia = "0" & depodia
            End If

            Dim depomes As String = data_depositar.Month.ToString
            If depomes.Length = 1 Then
                depomes = "0" & depomes
            End If

            Dim depoano As String = data_depositar.Year.ToString

            ' The parts are joined with hyphens, which is the separator style 105 expects.
            Dim data_depositar_str As String = depodia & "-" & depomes & "-" & depoano

            ' Unlike the today count, this matches DataCheque equal to tomorrow only. The helper's
            ' string result is converted implicitly to Integer, so it must be numeric text.
            Dim count_cheques_depositaramanha As Integer = Executa_Query_Retorna_Scalar_String("SELECT COUNT(*) FROM PAGAMENTO_AUTO_CLI_CB WHERE PaymentStatus <> 'A' AND (Cheque = 1) AND Depositado = 0 and DataCheque = CONVERT(SMALLDATETIME, '" & data_depositar_str & "', 105)", "", "Erro ao verificar existencia de cheques a depositar amanhã!", "")


            ''''NOTIFICAR POR EMAIL CHEQUES A DEPOSITAR
            If (count > 0 Or count_cheques_depositaramanha > 0) Then
                ' This is a once-per-day guard. ISNULL returns the literal 'NULL' when no stamp
                ' exists, so the first run always differs from today's string. Any later run on
                ' the same day finds today's text and skips both the email and the stamp update.
                ' The guard is reached only when at least one of the two counts is positive.
                If Executa_Query_Retorna_Scalar_String("SELECT isnull(DataNotificacaoChequesDep,'NULL') FROM CONFIGURACOES", "", "Erro ao verificar data de ultima notificação de cheques a depositar!", "") <> data_hoje_os Then
                    ' The configuration flag decides whether an email is sent; the False default
                    ' is what the helper is given for its fallback.
                    If Executa_Query_Retorna_Scalar_Boolean("SELECT NOTIFICACHEQUESDEPOSITAR FROM CONFIGURACOES", "", "Erro ao verificar se envia email de notificação de cheques a depositar!", False) = True Then
                        ' The deposit email runs on a new thread, so Load continues without
                        ' waiting for it. Copying both cultures makes the thread format dates and
                        ' numbers the same way the UI thread does. The thread is kept in the
                        ' threadCheques field.
                        threadCheques = New System.Threading.Thread(AddressOf Envia_Email_Cheques)
                        threadCheques.CurrentUICulture = Thread.CurrentThread.CurrentUICulture
                        threadCheques.CurrentCulture = Thread.CurrentThread.CurrentCulture
                        threadCheques.Start()
                    End If
                    ' The stamp is written whether or not the flag allowed an email. So for the
                    ' rest of the day no further check is made, even if the flag is switched on
                    ' later that day.
                    Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET DataNotificacaoChequesDep = '" & data_hoje_os & "'", "", "Erro ao actualizar data de ultima notificação de cheques a depositar!")
                End If
            End If

            ' Panel 1 has four cases from the two counts being zero or positive. Each case sets
            ' both message labels, the "details" link and panel visibility, so nothing from an
            ' earlier state is left showing except where a label is not written.
            If count = 0 And count_cheques_depositaramanha = 0 Then
                LabelX2.Text = " "
                LabelX2.Text = " "
                ' With nothing to deposit, the link and the panel are both hidden.
                LabelX1.Visible = False
                GroupPanel1.Visible = False
            ElseIf count > 0 And count_cheques_depositaramanha = 0 Then
                ' Today only: LabelX2 carries the count and LabelX3 is blanked to a single space.
                ' For example, count 3 gives "Tem 3 cheque(s) a depositar hoje...".
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX2.Text = "Tem " & count & " cheque(s) a depositar hoje..."
                        LabelX3.Text = " "
                        LabelX1.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX2.Text = "Tem " & count & " cheque(s) a depositar hoje..."
                        LabelX3.Text = " "
                        LabelX1.Text = "detalhes"

                    Case = "en-EN"

                        ' The English text is the only translated sentence in this group; the
                        ' other cases all use the Portuguese sentence.
                        LabelX2.Text = "You have " & count & " check(s) to deposit today..."
                        LabelX3.Text = " "
                        LabelX1.Text = "details"

                    Case = "pt-PT"

                        LabelX2.Text = "Tem " & count & " cheque(s) a depositar hoje..."
                        LabelX3.Text = " "
                        LabelX1.Text = "detalhes"

                    Case = "es-ES"

                        LabelX2.Text = "Tem " & count & " cheque(s) a depositar hoje..."
                        LabelX3.Text = " "
                        LabelX1.Text = "detalhes"

                End Select
                ' Any positive count makes the link and the panel visible.
                LabelX1.Visible = True
                GroupPanel1.Visible = True
            ElseIf count = 0 And count_cheques_depositaramanha > 0 Then
                ' Tomorrow only: LabelX2 is blanked and LabelX3 carries tomorrow's count.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX2.Text = " "
                        LabelX3.Text = "Tem " & count_cheques_depositaramanha & " cheque(s) a depositar amanhã..."
                        LabelX1.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX2.Text = " "
                        LabelX3.Text = "Tem " & count_cheques_depositaramanha & " cheque(s) a depositar amanhã..."
                        LabelX1.Text = "detalhes"

                    Case = "en-EN"

                        LabelX2.Text = " "
                        ' English text for tomorrow's deposits.
                        LabelX3.Text = "You have " & count_cheques_depositaramanha & " check(s) to deposit tomorrow..."
                        LabelX1.Text = "details"

                    Case = "pt-PT"

                        LabelX2.Text = " "
                        LabelX3.Text = "Tem " & count_cheques_depositaramanha & " cheque(s) a depositar amanhã..."
                        LabelX1.Text = "detalhes"

                    Case = "es-ES"

                        LabelX2.Text = " "
                        LabelX3.Text = "Tem " & count_cheques_depositaramanha & " cheque(s) a depositar amanhã..."
                        LabelX1.Text = "detalhes"

                End Select
                ' Visible for the tomorrow-only case as well.
                LabelX1.Visible = True
                GroupPanel1.Visible = True
            ElseIf count > 0 And count_cheques_depositaramanha > 0 Then
                ' Both counts are positive, so both lines are filled: today's in LabelX2 and
                ' tomorrow's in LabelX3.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX2.Text = "Tem " & count & " cheque(s) a depositar hoje..."
                        LabelX3.Text = "Tem " & count_cheques_depositaramanha & " cheque(s) a depositar amanhã..."
                        LabelX1.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX2.Text = "Tem " & count & " cheque(s) a depositar hoje..."
                        LabelX3.Text = "Tem " & count_cheques_depositaramanha & " cheque(s) a depositar amanhã..."
                        LabelX1.Text = "detalhes"

                    Case = "en-EN"

                        ' Both English sentences are set in this case.
                        LabelX2.Text = "You have " & count & " check(s) to deposit today..."
                        LabelX3.Text = "You have " & count_cheques_depositaramanha & " check(s) to deposit tomorrow..."
                        LabelX1.Text = "details"

                    Case = "pt-PT"

                        LabelX2.Text = "Tem " & count & " cheque(s) a depositar hoje..."
                        LabelX3.Text = "Tem " & count_cheques_depositaramanha & " cheque(s) a depositar amanhã..."
                        LabelX1.Text = "detalhes"

                    Case = "es-ES"

                        LabelX2.Text = "Tem " & count & " cheque(s) a depositar hoje..."
                        LabelX3.Text = "Tem " & count_cheques_depositaramanha & " cheque(s) a depositar amanhã..."
                        LabelX1.Text = "detalhes"

                End Select
                ' Shown whenever either line holds a message.
                LabelX1.Visible = True
                GroupPanel1.Visible = True
            End If

            ''''CHEQUES QUE TEM A DESCONTAR HOJE

            count = Executa_Query_Retorna_Scalar_String("SELECT COUNT(*) FROM PAGAMENTO_AUTO_FORN_CB WHERE PaymentStatus <> 'A' AND (Cheque = 1) AND CONVERT(SMALLDATETIME,CONVERT(VARCHAR, DataCheque, 105),105) = CONVERT(SMALLDATETIME, '" & data_hoje_os & "', 105)", "", "Erro ao verificar existencia de cheques a descontar hoje!", "")

            '''' VERIFICA SE TEM CHEQUES PARA DESCONTAR AMANHÃ
            Dim count_cheques_descontaramanha As Integer = Verifica_Cheques_Descontar_Amanha(data_hoje_os)

            ''''NOTIFICAR POR EMAIL CHEQUES A DESCONTAR
            If Executa_Query_Retorna_Scalar_String("SELECT isnull(DataNotificacaoChequesDesc,'NULL') FROM CONFIGURACOES", "", "Erro ao verificar data de ultima notificação de cheques a descontar!", "") <> data_hoje_os Then
                ' The cashing check differs from the deposit one. The day stamp is read before
                ' looking at the counts, and the stamp is written only when an email is actually
                ' sent. Here count holds supplier cheques from PAGAMENTO_AUTO_FORN_CB whose
                ' DataCheque, with its time removed by the style-105 round trip, equals today. The
                ' tomorrow helper receives today's string, not a precomputed tomorrow string.
                If (count > 0 Or count_cheques_descontaramanha > 0) And Executa_Query_Retorna_Scalar_Boolean("SELECT NOTIFICACHEQUESDESCONTAR FROM CONFIGURACOES", "", "Erro ao verificar se envia email de notificação de cheques a descontar!", False) = True Then
                    ' This email is sent synchronously on the UI thread, so Load waits until it
                    ' returns.
                    Envia_Email_Cheques_Descontar()
                    ' Stamping only after sending means that, if the flag is off or both counts
                    ' are zero, the stamp stays old. The check then repeats on every load that
                    ' day.
                    Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET DataNotificacaoChequesDesc = '" & data_hoje_os & "'", "", "Erro ao actualizar data de ultima notificação de cheques a descontar!")
                End If
            End If

            ' Panel 2 mirrors panel 1's four cases, with LabelX5 for today, LabelX4 for tomorrow
            ' and LabelX6 as the link.
            If count = 0 And count_cheques_descontaramanha = 0 Then
                LabelX5.Text = " "
                LabelX4.Text = " "
                ' Nothing to cash, so the link and the panel are hidden.
                LabelX6.Visible = False
                GroupPanel2.Visible = False
            ElseIf count > 0 And count_cheques_descontaramanha = 0 Then
                ' Today only: LabelX5 gets the count and LabelX4 is blanked.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX5.Text = "Tem " & count & " cheque(s) a descontar hoje..."
                        LabelX4.Text = " "
                        LabelX6.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX5.Text = "Tem " & count & " cheque(s) a descontar hoje..."
                        LabelX4.Text = " "
                        LabelX6.Text = "detalhes"

                    Case = "en-EN"

                        ' English wording for supplier cheques uses "cash"; the other cases keep
                        ' the Portuguese "descontar" sentence.
                        LabelX5.Text = "You have " & count & " check(s) to cash today..."
                        LabelX4.Text = " "
                        LabelX6.Text = "details"

                    Case = "pt-PT"

                        LabelX5.Text = "Tem " & count & " cheque(s) a descontar hoje..."
                        LabelX4.Text = " "
                        LabelX6.Text = "detalhes"

                    Case = "es-ES"

                        LabelX5.Text = "Tem " & count & " cheque(s) a descontar hoje..."
                        LabelX4.Text = " "
                        LabelX6.Text = "detalhes"

                End Select
                ' A positive count shows panel 2 and its link.
                LabelX6.Visible = True
                GroupPanel2.Visible = True
            ElseIf count = 0 And count_cheques_descontaramanha > 0 Then
                ' Tomorrow only: LabelX5 is blanked and LabelX4 carries the count.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX5.Text = " "
                        LabelX4.Text = "Tem " & count_cheques_descontaramanha & " cheque(s) a descontar amanhã..."
                        LabelX6.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX5.Text = " "
                        LabelX4.Text = "Tem " & count_cheques_descontaramanha & " cheque(s) a descontar amanhã..."
                        LabelX6.Text = "detalhes"

                    Case = "en-EN"

                        LabelX5.Text = " "
                        LabelX4.Text = "You have " & count_cheques_descontaramanha & " check(s) to cash tomorrow..."
                        LabelX6.Text = "details"

                    Case = "pt-PT"

                        LabelX5.Text = " "
                        LabelX4.Text = "Tem " & count_cheques_descontaramanha & " cheque(s) a descontar amanhã..."
                        LabelX6.Text = "detalhes"

                    Case = "es-ES"

                        LabelX5.Text = " "
                        LabelX4.Text = "Tem " & count_cheques_descontaramanha & " cheque(s) a descontar amanhã..."
                        LabelX6.Text = "detalhes"

                End Select
                ' Visible for the tomorrow-only case.
                LabelX6.Visible = True
                GroupPanel2.Visible = True
            ElseIf count > 0 And count_cheques_descontaramanha > 0 Then
                ' Both counts are positive: today in LabelX5 and tomorrow in LabelX4.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX5.Text = "Tem " & count & " cheque(s) a descontar hoje..."
                        LabelX4.Text = "Tem " & count_cheques_descontaramanha & " cheque(s) a descontar amanhã..."
                        LabelX6.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX5.Text = "Tem " & count & " cheque(s) a descontar hoje..."
                        LabelX4.Text = "Tem " & count_cheques_descontaramanha & " cheque(s) a descontar amanhã..."
                        LabelX6.Text = "detalhes"

                    Case = "en-EN"

                        LabelX5.Text = "You have " & count & " check(s) to cash today..."
                        LabelX4.Text = "You have " & count_cheques_descontaramanha & " check(s) to cash tomorrow..."
                        LabelX6.Text = "details"

                    Case = "pt-PT"

                        LabelX5.Text = "Tem " & count & " cheque(s) a descontar hoje..."
                        LabelX4.Text = "Tem " & count_cheques_descontaramanha & " cheque(s) a descontar amanhã..."
                        LabelX6.Text = "detalhes"

                    Case = "es-ES"

                        LabelX5.Text = "Tem " & count & " cheque(s) a descontar hoje..."
                        LabelX4.Text = "Tem " & count_cheques_descontaramanha & " cheque(s) a descontar amanhã..."
                        LabelX6.Text = "detalhes"

                End Select
                ' Shown because at least one line holds a message.
                LabelX6.Visible = True
                GroupPanel2.Visible = True
            End If

            ' Today's string is passed to the helper for letras due today; the matching logic
            ' lives in that helper.
            Dim count_letras_vencer_dia_actual As Integer = Verifica_Letras_Vencimento_DiaActual(data_hoje_os)

            '''''''VERIFICA DATA DE AMANHA (+1 DIA) E 3 DIAS (+4 DIAS)
            Dim now_letras_av As DateTime = CDate(data_hoje_os)
            ' Tomorrow for letras is built with the same zero-padded dd-mm-yyyy pattern as the
            ' cheque section.
            Dim data_amanha_av As Date = now_letras_av.AddDays(1)

            ' The leading zero keeps the day two digits, matching style 105.
            Dim depodia_amanha_av As String = data_amanha_av.Day.ToString
            If depodia_amanha_av.Length = 1 Then
                depodia_amanha_av = "0" & depodia_amanha_av
            End If

            Dim depomes_amanha_av As String = data_amanha_av.Month.ToString
            If depomes_amanha_av.Length = 1 Then
                depomes_amanha_av = "0" & depomes_amanha_av
            End If

            Dim depoano_amanha_av As String = data_amanha_av.Year.ToString

            ' This is the dd-mm-yyyy string for tomorrow that is passed to the tomorrow helper.
            Dim data_amanha_av_str As String = depodia_amanha_av & "-" & depomes_amanha_av & "-" & depoano_amanha_av

            ' The tomorrow helper receives the preformatted string, unlike the today helper, which
            ' gets the culture-formatted today string.
            Dim count_letras_vencer_dia_amanha As Integer = Verifica_Letras_Vencimento_Amanha(data_amanha_av_str)

            Dim now_letras_3dias_av As DateTime = CDate(data_hoje_os)
            ' The "three days" check passes a single date, today plus four. With today on day 28
            ' of a 30-day month, AddDays gives day 2 of the next month, and the string reflects
            ' that rollover.
            Dim data_3dias_av As Date = now_letras_3dias_av.AddDays(4)

            ' The same padding rule applies to the plus-four date.
            Dim depodia_3dias_av As String = data_3dias_av.Day.ToString
            If depodia_3dias_av.Length = 1 Then
                depodia_3dias_av = "0" & depodia_3dias_av
            End If

            Dim depomes_3dias_av As String = data_3dias_av.Month.ToString
            If depomes_3dias_av.Length = 1 Then
                depomes_3dias_av = "0" & depomes_3dias_av
            End If

            Dim depoano_3dias_av As String = data_3dias_av.Year.ToString

            ' The dd-mm-yyyy string for today plus four.
            Dim data_3dias_av_str As String = depodia_3dias_av & "-" & depomes_3dias_av & "-" & depoano_3dias_av

            ' The three counts feed both the email decision and the eight-way label choice below.
            Dim count_letras_vencer_tresdias As Integer = Verifica_Letras_Vencimento_3Dias(data_3dias_av_str)

            ''''NOTIFICAR POR EMAIL LETRAS A VENCER
            If count_letras_vencer_dia_actual > 0 Or count_letras_vencer_dia_amanha > 0 Or count_letras_vencer_tresdias > 0 Then
                ' The same once-per-day pattern as the deposit cheques: it runs only with at least
                ' one positive count, and the stamp is written even when the flag is off.
                If Executa_Query_Retorna_Scalar_String("SELECT ISNULL(DataNotificacaoLetrasVen,'NULL') FROM CONFIGURACOES", "", "Erro ao verificar data de ultima notificação de letras a vencer!", "") <> data_hoje_os Then
                    If Executa_Query_Retorna_Scalar_Boolean("SELECT NOTIFICALETRASVENCER FROM CONFIGURACOES", "", "Erro ao verificar se envia email de notificação de letras a vencer!", False) = True Then
                        ' Sent synchronously, so Load waits for it.
                        Envia_Email_Letras()
                    End If
                    ' The stamp is written whether or not the email went out.
                    Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET DataNotificacaoLetrasVen = '" & data_hoje_os & "'", "", "Erro ao actualizar data de ultima notificação de letras a vencer!")
                End If
            End If

            ' Panel 3 covers all eight combinations of the three counts being zero or positive.
            ' Each branch sets LabelX8 (today), LabelX7 (tomorrow) and LabelX13 (three days),
            ' blanking the lines whose count is zero.
            If count_letras_vencer_dia_actual = 0 And count_letras_vencer_dia_amanha = 0 And count_letras_vencer_tresdias = 0 Then
                LabelX8.Text = " "
                LabelX7.Text = " "
                LabelX13.Text = " "
                ' With no letras due, the link and the panel are hidden.
                LabelX9.Visible = False
                GroupPanel3.Visible = False
            ElseIf count_letras_vencer_dia_actual > 0 And count_letras_vencer_dia_amanha = 0 And count_letras_vencer_tresdias = 0 Then
                ' Today only. Every language case, English included, shows the same Portuguese
                ' sentence; only the link caption changes for en-EN.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = " "
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = " "
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                    Case = "en-EN"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = " "
                        LabelX13.Text = " "
                        LabelX9.Text = "details"

                    Case = "pt-PT"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = " "
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                    Case = "es-ES"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = " "
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                End Select
                ' At least one letras line is filled, so the panel is shown.
                LabelX9.Visible = True
                GroupPanel3.Visible = True
            ElseIf count_letras_vencer_dia_actual = 0 And count_letras_vencer_dia_amanha > 0 And count_letras_vencer_tresdias = 0 Then
                ' Tomorrow only: LabelX7 carries the count and the other two lines are blanked.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX8.Text = " "
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX8.Text = " "
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                    Case = "en-EN"

                        LabelX8.Text = " "
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = " "
                        LabelX9.Text = "details"

                    Case = "pt-PT"

                        LabelX8.Text = " "
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                    Case = "es-ES"

                        LabelX8.Text = " "
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                End Select
                ' Shown for the tomorrow-only case.
                LabelX9.Visible = True
                GroupPanel3.Visible = True
            ElseIf count_letras_vencer_dia_actual = 0 And count_letras_vencer_dia_amanha = 0 And count_letras_vencer_tresdias > 0 Then
                ' Three-days only: LabelX13 carries the count.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX8.Text = " "
                        LabelX7.Text = " "
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX8.Text = " "
                        LabelX7.Text = " "
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "en-EN"

                        LabelX8.Text = " "
                        LabelX7.Text = " "
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "details"

                    Case = "pt-PT"

                        LabelX8.Text = " "
                        LabelX7.Text = " "
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "es-ES"

                        LabelX8.Text = " "
                        LabelX7.Text = " "
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                End Select
                ' Shown for the three-days-only case.
                LabelX9.Visible = True
                GroupPanel3.Visible = True
            ElseIf count_letras_vencer_dia_actual > 0 And count_letras_vencer_dia_amanha > 0 And count_letras_vencer_tresdias = 0 Then
                ' Today and tomorrow: LabelX13 is blanked.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                    Case = "en-EN"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = " "
                        LabelX9.Text = "details"

                    Case = "pt-PT"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                    Case = "es-ES"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = " "
                        LabelX9.Text = "detalhes"

                End Select
                ' Panel visible for this combination.
                LabelX9.Visible = True
                GroupPanel3.Visible = True
            ElseIf count_letras_vencer_dia_actual > 0 And count_letras_vencer_dia_amanha = 0 And count_letras_vencer_tresdias > 0 Then
                ' Today and three days: the tomorrow line LabelX7 is blanked.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = " "
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = " "
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "en-EN"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = " "
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "details"

                    Case = "pt-PT"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = " "
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "es-ES"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = " "
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                End Select
                ' Panel visible for this combination.
                LabelX9.Visible = True
                GroupPanel3.Visible = True
            ElseIf count_letras_vencer_dia_actual = 0 And count_letras_vencer_dia_amanha > 0 And count_letras_vencer_tresdias > 0 Then
                ' Tomorrow and three days: the today line LabelX8 is blanked.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX8.Text = " "
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX8.Text = " "
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "en-EN"

                        LabelX8.Text = " "
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "details"

                    Case = "pt-PT"

                        LabelX8.Text = " "
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "es-ES"

                        LabelX8.Text = " "
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                End Select
                ' Panel visible for this combination.
                LabelX9.Visible = True
                GroupPanel3.Visible = True
            ElseIf count_letras_vencer_dia_actual > 0 And count_letras_vencer_dia_amanha > 0 And count_letras_vencer_tresdias > 0 Then
                ' All three counts are positive, so all three lines are filled. For example,
                ' counts 1, 2 and 5 give three sentences with those numbers.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "en-EN"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "details"

                    Case = "pt-PT"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                    Case = "es-ES"

                        LabelX8.Text = "Tem " & count_letras_vencer_dia_actual & " letra(s) a vencer hoje..."
                        LabelX7.Text = "Tem " & count_letras_vencer_dia_amanha & " letra(s) a vencer amanhã..."
                        LabelX13.Text = "Tem " & count_letras_vencer_tresdias & " letra(s) a vencer dentro de 3 dias..."
                        LabelX9.Text = "detalhes"

                End Select
                ' Panel visible when all three windows have letras.
                LabelX9.Visible = True
                GroupPanel3.Visible = True
            End If

            ' The letras-to-reform section repeats the due-letras structure with its own helpers,
            ' stamp column and panel 4.
            Dim count_letras_reformar_dia_actual As Integer = Verifica_Letras_Reformar_DiaActual(data_hoje_os)

            '''''''VERIFICA DATA DE AMANHA (+1 DIA) E 3 DIAS (+4 DIAS)
            Dim now_letras_ref As DateTime = CDate(data_hoje_os)
            ' Tomorrow is formatted the same way as in the due-letras section.
            Dim data_amanha_ref As Date = now_letras_ref.AddDays(1)

            ' Zero-padding for the day of tomorrow.
            Dim depodia_amanha_ref As String = data_amanha_ref.Day.ToString
            If depodia_amanha_ref.Length = 1 Then
                depodia_amanha_ref = "0" & depodia_amanha_ref
            End If

            Dim depomes_amanha_ref As String = data_amanha_ref.Month.ToString
            If depomes_amanha_ref.Length = 1 Then
                depomes_amanha_ref = "0" & depomes_amanha_ref
            End If

            Dim depoano_amanha_ref As String = data_amanha_ref.Year.ToString

            ' The dd-mm-yyyy string for tomorrow in the reform check.
            Dim data_amanha_ref_str As String = depodia_amanha_ref & "-" & depomes_amanha_ref & "-" & depoano_amanha_ref

            ' The tomorrow reform helper receives the padded string.
            Dim count_letras_reformar_dia_amanha As Integer = Verifica_Letras_Reformar_Amanha(data_amanha_ref_str)

            Dim now_letras_ref_3dias As DateTime = CDate(data_hoje_os)
            ' As for due letras, the "three days" date is today plus four.
            Dim data_3dias_ref As Date = now_letras_ref_3dias.AddDays(4)

            Dim depodia_3dias_ref As String = data_3dias_ref.Day.ToString
            If depodia_3dias_ref.Length = 1 Then
                depodia_3dias_ref = "0" & depodia_3dias_ref
            End If

            Dim depomes_3dias_ref As String = data_3dias_ref.Month.ToString
            If depomes_3dias_ref.Length = 1 Then
                depomes_3dias_ref = "0" & depomes_3dias_ref
            End If

            Dim depoano_3dias_ref As String = data_3dias_ref.Year.ToString

            ' The dd-mm-yyyy string for today plus four in the reform check.
            Dim data_3dias_ref_str As String = depodia_3dias_ref & "-" & depomes_3dias_ref & "-" & depoano_3dias_ref

            ' These three counts decide the reform email and panel 4's text.
            Dim count_letras_reformar_tresdias As Integer = Verifica_Letras_Reformar_3Dias(data_3dias_ref_str)

            ''''NOTIFICAR POR EMAIL LETRAS A REFORMAR
            If count_letras_reformar_dia_actual > 0 Or count_letras_reformar_dia_amanha > 0 Or count_letras_reformar_tresdias > 0 Then
                ' The same once-per-day guard, using the DataNotificacaoLetrasRef stamp and
                ' reached only with a positive count.
                If Executa_Query_Retorna_Scalar_String("SELECT ISNULL(DataNotificacaoLetrasRef,'NULL') FROM CONFIGURACOES", "", "Erro ao verificar data de ultima notificação de letras a reformar!", "") <> data_hoje_os Then
                    If Executa_Query_Retorna_Scalar_Boolean("SELECT NOTIFICALETRASREFORMAR FROM CONFIGURACOES", "", "Erro ao verificar se envia email de notificação de letras a reformar!", False) = True Then
                        ' Sent synchronously on the UI thread.
                        Envia_Email_Letras_Reformar()
                    End If
                    ' The stamp is written even when the flag suppressed the email.
                    Executa_Query_Sem_Retorno_Sem_OK("UPDATE CONFIGURACOES SET DataNotificacaoLetrasRef = '" & data_hoje_os & "'", "", "Erro ao actualizar data de ultima notificação de letras a reformar!")
                End If
            End If

            ' Panel 4 uses LabelX11 (today), LabelX10 (tomorrow) and LabelX16 (three days), with
            ' LabelX12 as the link, across the same eight cases as panel 3.
            If count_letras_reformar_dia_actual = 0 And count_letras_reformar_dia_amanha = 0 And count_letras_reformar_tresdias = 0 Then
                LabelX11.Text = " "
                LabelX10.Text = " "
                LabelX16.Text = " "
                ' Nothing to reform, so the link and the panel are hidden.
                LabelX12.Visible = False
                GroupPanel4.Visible = False
            ElseIf count_letras_reformar_dia_actual > 0 And count_letras_reformar_dia_amanha = 0 And count_letras_reformar_tresdias = 0 Then
                ' Today only. The sentences are Portuguese in every case; en-EN changes only the
                ' link caption.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = " "
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = " "
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                    Case = "en-EN"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = " "
                        LabelX16.Text = " "
                        LabelX12.Text = "details"

                    Case = "pt-PT"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = " "
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                    Case = "es-ES"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = " "
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                End Select
                ' Shown for the today-only case.
                LabelX12.Visible = True
                GroupPanel4.Visible = True
            ElseIf count_letras_reformar_dia_actual = 0 And count_letras_reformar_dia_amanha > 0 And count_letras_reformar_tresdias = 0 Then
                ' Tomorrow only: LabelX10 carries the count.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX11.Text = " "
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX11.Text = " "
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                    Case = "en-EN"

                        LabelX11.Text = " "
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = " "
                        LabelX12.Text = "details"

                    Case = "pt-PT"

                        LabelX11.Text = " "
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                    Case = "es-ES"

                        LabelX11.Text = " "
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                End Select
                ' Shown for the tomorrow-only case.
                LabelX12.Visible = True
                GroupPanel4.Visible = True
            ElseIf count_letras_reformar_dia_actual = 0 And count_letras_reformar_dia_amanha = 0 And count_letras_reformar_tresdias > 0 Then
                ' Three-days only: LabelX16 carries the count.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX11.Text = " "
                        LabelX10.Text = " "
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX11.Text = " "
                        LabelX10.Text = " "
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "en-EN"

                        LabelX11.Text = " "
                        LabelX10.Text = " "
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "details"

                    Case = "pt-PT"

                        LabelX11.Text = " "
                        LabelX10.Text = " "
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "es-ES"

                        LabelX11.Text = " "
                        LabelX10.Text = " "
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                End Select
                ' Shown for the three-days-only case.
                LabelX12.Visible = True
                GroupPanel4.Visible = True
            ElseIf count_letras_reformar_dia_actual > 0 And count_letras_reformar_dia_amanha > 0 And count_letras_reformar_tresdias = 0 Then
                ' Today and tomorrow: the three-days line is blanked.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                    Case = "en-EN"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = " "
                        LabelX12.Text = "details"

                    Case = "pt-PT"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                    Case = "es-ES"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = " "
                        LabelX12.Text = "detalhes"

                End Select
                ' Panel visible for this combination.
                LabelX12.Visible = True
                GroupPanel4.Visible = True
            ElseIf count_letras_reformar_dia_actual > 0 And count_letras_reformar_dia_amanha = 0 And count_letras_reformar_tresdias > 0 Then
                ' Today and three days: the tomorrow line is blanked.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = " "
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = " "
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "en-EN"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = " "
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "details"

                    Case = "pt-PT"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = " "
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "es-ES"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = " "
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                End Select
                ' Panel visible for this combination.
                LabelX12.Visible = True
                GroupPanel4.Visible = True
            ElseIf count_letras_reformar_dia_actual = 0 And count_letras_reformar_dia_amanha > 0 And count_letras_reformar_tresdias > 0 Then
                ' Tomorrow and three days: the today line is blanked.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX11.Text = " "
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX11.Text = " "
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "en-EN"

                        LabelX11.Text = " "
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "details"

                    Case = "pt-PT"

                        LabelX11.Text = " "
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "es-ES"

                        LabelX11.Text = " "
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                End Select
                ' Panel visible for this combination.
                LabelX12.Visible = True
                GroupPanel4.Visible = True
            ElseIf count_letras_reformar_dia_actual > 0 And count_letras_reformar_dia_amanha > 0 And count_letras_reformar_tresdias > 0 Then
                ' All three reform counts are positive, so all three lines are filled.
                Select Case My.Settings.idioma

                    Case = "it-IT"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "fr-FR"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "en-EN"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "details"

                    Case = "pt-PT"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                    Case = "es-ES"

                        LabelX11.Text = "Tem " & count_letras_reformar_dia_actual & " letra(s) a reformar hoje..."
                        LabelX10.Text = "Tem " & count_letras_reformar_dia_amanha & " letra(s) a reformar amanhã..."
                        LabelX16.Text = "Tem " & count_letras_reformar_tresdias & " letra(s) a reformar dentro de 3 dias..."
                        LabelX12.Text = "detalhes"

                End Select
                ' Panel visible when every window has letras to reform.
                LabelX12.Visible = True
                GroupPanel4.Visible = True
            End If

        Else

            ' Without the invoicing module, no dated counts or emails run, and all four alert
            ' panels stay hidden.
            GroupPanel1.Visible = False
            GroupPanel2.Visible = False
            GroupPanel3.Visible = False
            GroupPanel4.Visible = False

        End If


        ' This check runs with or without the invoicing module. The comparison is strict, so a
        ' product with stock 4 and minimum 5 is counted, while stock 5 and minimum 5 is not. The
        ' Integer helper is given 0 as its fallback value.
        count = Executa_Query_Retorna_Scalar_Integer("SELECT COUNT(*) FROM PRODUTOS WHERE (EXISTENCIAS < EXISTEN_MIN)", "", "Erro ao verificar artigos em stock minimo!", 0)

        ' Using less than or equal to zero also hides the panel for any non-positive result.
        If count <= 0 Then
            GroupPanel5.Visible = False
        Else
            ' Unlike the dated alerts, this message is translated in each of the five languages.
            Select Case My.Settings.idioma

                Case = "it-IT"

                    ' Italian message and link caption.
                    LabelX14.Text = "Avete " & count & " articoli che hanno incontrato la scorta minima..."
                    LabelX15.Text = "dettagli"

                Case = "fr-FR"

                    ' French message and link caption.
                    LabelX14.Text = "Vous disposez de " & count & " articles qui répondaient le stock minimum..."
                    LabelX15.Text = "détails"

                Case = "en-EN"

                    ' English message and link caption.
                    LabelX14.Text = "You have " & count & " products that met the minimum stock..."
                    LabelX15.Text = "details"

                Case = "pt-PT"

                    ' Portuguese message and link caption.
                    LabelX14.Text = "Tem " & count & " produtos que atingiram o stock minimo..."
                    LabelX15.Text = "detalhes"

                Case = "es-ES"

                    ' Spanish message and link caption.
                    LabelX14.Text = "Tiene " & count & " artículos que cumplían las existencias mínimas..."
                    LabelX15.Text = "detalles"

            End Select
            ' The link and the panel are shown only when some product is below its minimum.
            LabelX15.Visible = True
            GroupPanel5.Visible = True
        End If


        ' The loader is chosen by the same test that set the chart title earlier, so the title
        ' matches the data loaded.
        If Verifica_Modulo_Facturacao() = True Then

            ' The sales chart loader is used for the invoicing case.
            Carrega_Grafico_Vendas()

        Else

            ' The square-metres chart loader is used when invoicing is absent.
            Carrega_Grafico_M2()

        End If

        ' The user's role text is shown on the Principal form before the section-level security is
        ' applied.
        Principal.lblUserRole.Text = GetSecurityAppUserRole()
        ' Applied after the module and company gating, so it runs on the controls in the state set
        ' above.
        SecurityAppSection()

        ' These controls were disabled at the start of the load; enabling them here makes the form
        ' interactive only after every check has finished.
        Panel1.Enabled = True
        PictureBox1.Enabled = True
        PictureBox2.Enabled = True
        PictureBox3.Enabled = True
        PictureBox15.Enabled = True
        PictureBox14.Enabled = True

        ' The refresh timer is started last, so its first tick can only come after this initial
        ' load has filled the panels.
        TmrDataRefresh.Enabled = True

    End Sub

End Class
