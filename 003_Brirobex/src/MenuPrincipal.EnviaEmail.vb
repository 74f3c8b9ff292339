' Builds and emails three daily notification reports from the main menu form: customer letras due
' today and tomorrow, supplier letras to reformar today and tomorrow, and cheques not yet
' deposited whose cheque date is today or earlier. Each method follows the same order. It loads a
' FastReport template from the Reports setting folder and points every connection at the
' application database. It then swaps in its own data source SQL, prepares the report and exports
' it to PDF. Finally it reads the SMTP account and recipient from CONFIGURACOES and mails the PDF.
' A template that fails to load or a send that fails is reported in a message box instead of being
' thrown.
Imports BrirobexComponents
Imports BrirobexComponents.Funcoes_Partilhadas
Imports System.IO.File
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic
Imports FensaRia.Funcoes.Geometria
Imports FensaRia.Funcoes.Desenho
Imports BrirobexDXFLib.Module

Partial Public Class MenuPrincipal
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "--> Letras"

    ''' <summary>
    ''' Sends one email with a PDF of the customer letras due today and tomorrow; the body text
    ''' depends on the two counts from Verifica_Letras_Vencimento_DiaActual and
    ''' Verifica_Letras_Vencimento_Amanha.
    ''' </summary>
    Private Sub Envia_Email_Letras()

        ' Today's date as text in the current culture's short format; the same text is parsed back
        ' into D_Actual and is placed directly in the SQL, where it is compared with CONVERT style
        ' 105 text (dd-mm-yyyy).
        Dim Dia_Actual = CStr(Date.Today.Date)
        Dim Letras_Hoje As Integer = Verifica_Letras_Vencimento_DiaActual(Dia_Actual)


        Dim D_Actual As Date = Dia_Actual
        Dim Dia_Seguinte As Date

        Dim Mes_Amanha, Dia_Amanha As String

        Dim Amanha As String

        Dim Letras_Amanha As Integer

        Dim Relatorio As Object

        Dim localizacao_template As String
        Dim SQLQuery, SQLQuery_Amanha As String

        Dim Targetpdf_Hoje As FastReport.Export.Pdf.PDFExport

        '# São verificadas as letras em vencimento hoje e amanhã #

        Dia_Seguinte = D_Actual.AddDays(1)
        ' Tomorrow is formatted by hand as dd-mm-yyyy, zero-padding day and month so it equals the
        ' text SQL Server's CONVERT style 105 produces; for example day 5 of month 3 becomes
        ' "05-03-" followed by the four-digit year. AddDays has already handled any month or year
        ' rollover.
        Dia_Amanha = Dia_Seguinte.Day.ToString
        If Dia_Amanha.Length = 1 Then
            Dia_Amanha = "0" + Dia_Amanha
        End If
        Mes_Amanha = Dia_Seguinte.Month.ToString
        If Mes_Amanha.Length = 1 Then
            Mes_Amanha = "0" + Mes_Amanha
        End If
        Amanha = Dia_Amanha + "-" + Mes_Amanha + "-" + Dia_Seguinte.Year.ToString
        Letras_Amanha = Verifica_Letras_Vencimento_Amanha(Amanha)

        ' Relatorio is typed Object, so load, prepare, Export and the other calls are resolved by
        ' late binding at run time, where the case of member names does not matter.
        Relatorio = New FastReport.Report

        localizacao_template = My.Settings.Reports.ToString() + "\RepLetras.frx"

        ' Each query unions header rows from LETRAS_CB with line rows from LETRAS_LN, whose client
        ' name comes from the joined header. The LEFT OUTER JOIN keeps a line even without a
        ' matching header, leaving Cliente null. Converting DataVencimento with style 105 compares
        ' only the date part, so any time of day is ignored.
        SQLQuery = "SELECT Codigo,Cliente,DataVencimento,Valor FROM LETRAS_CB WHERE CONVERT(VARCHAR, DataVencimento, 105) =  '" + Dia_Actual + "'  union all  SELECT dbo.LETRAS_LN.Codigo, dbo.LETRAS_CB.Cliente, dbo.LETRAS_LN.DataVencimento, dbo.LETRAS_LN.Valor FROM dbo.LETRAS_LN LEFT OUTER JOIN dbo.LETRAS_CB ON dbo.LETRAS_LN.ID_CB = dbo.LETRAS_CB.ID WHERE (CONVERT(VARCHAR, dbo.LETRAS_LN.DataVencimento, 105) = '" + Dia_Actual + "')"

        SQLQuery_Amanha = "SELECT Codigo,Cliente,DataVencimento,Valor FROM LETRAS_CB WHERE CONVERT(VARCHAR, DataVencimento, 105) =  '" + Amanha + "'  union all  SELECT dbo.LETRAS_LN.Codigo, dbo.LETRAS_CB.Cliente, dbo.LETRAS_LN.DataVencimento, dbo.LETRAS_LN.Valor FROM dbo.LETRAS_LN LEFT OUTER JOIN dbo.LETRAS_CB ON dbo.LETRAS_LN.ID_CB = dbo.LETRAS_CB.ID WHERE (CONVERT(VARCHAR, dbo.LETRAS_LN.DataVencimento, 105) = '" + Amanha + "')"

        ' Any exception while loading the template or rewriting its connections is reported as a
        ' missing report file; the report is disposed and nothing is emailed.
        Try
            Relatorio.load(localizacao_template)
            ' Every connection stored in the template is replaced with the application's
            ' connection string, so the report reads from the configured database whatever
            ' database it was designed against.
            For t As Integer = 0 To Relatorio.Dictionary.Connections.Count - 1
                Relatorio.Dictionary.Connections(t).ConnectionString = My.Settings.BrirobexConnectionString
            Next t
        Catch
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Relatorio.Dispose()
            Exit Sub
        End Try

        ' The template must define table data sources named ADOQuery1 and ADOQuery2; the first
        ' receives today's rows and the second tomorrow's, replacing the SQL saved in the
        ' template.
        CType(Relatorio.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = SQLQuery

        CType(Relatorio.GetDataSource("ADOQuery2"), FastReport.Data.TableDataSource).SelectCommand = SQLQuery_Amanha

        ' The same PDFExport object is used for the file written below and, later, as the format
        ' of the email attachment.
        Targetpdf_Hoje = New FastReport.Export.Pdf.PDFExport
        Targetpdf_Hoje.Background = True
        Targetpdf_Hoje.EmbeddingFonts = True
        Targetpdf_Hoje.Compressed = True
        Targetpdf_Hoje.PrintOptimized = True

        ' prepare runs both queries and builds the pages; it must come before Export and
        ' SendEmail, which both work on the prepared report. The file name is relative, so
        ' Letras.pdf is written to the process's current directory on each run.
        Relatorio.prepare()
        Relatorio.Export(Targetpdf_Hoje, "Letras.pdf")

        ' Each account setting comes from its own single-value query on CONFIGURACOES; the third
        ' argument is the error message tied to that lookup.
        Dim emailexport = New FastReport.Export.Email.EmailExport
        emailexport.Account.Host = Executa_Query_Retorna_Scalar_String("SELECT SMTP FROM CONFIGURACOES", "", "Erro ao verificar servidor email de envio de notificação!", "")
        emailexport.Account.Address = Executa_Query_Retorna_Scalar_String("SELECT FROMEMAIL FROM CONFIGURACOES", "", "Erro ao verificar email de envio de email de notificação!", "")
        emailexport.Account.UserName = Executa_Query_Retorna_Scalar_String("SELECT USERNAME FROM CONFIGURACOES", "", "Erro ao verificar utilizador de email de notificação!", "")
        emailexport.Account.Password = Executa_Query_Retorna_Scalar_String("SELECT USERPASS FROM CONFIGURACOES", "", "Erro ao verificar password email de notificação!", "")
        ' The port and SSL setting come from CONFIGURACOES too; without them, port 25 and no SSL.
        emailexport.Account.Port = Executa_Query_Retorna_Scalar_Integer("SELECT SmtpPort FROM CONFIGURACOES", "", "Erro ao verificar porta do servidor email de notificação!", 25)
        emailexport.Account.EnableSSL = Executa_Query_Retorna_Scalar_Boolean("SELECT SmtpSsl FROM CONFIGURACOES", "", "Erro ao verificar SSL do servidor email de notificação!", False)
        ' Recipient of the notification, kept separate from the sender address set in
        ' Account.Address.
        emailexport.Address = Executa_Query_Retorna_Scalar_String("SELECT EMAILNOTIFICAR FROM CONFIGURACOES", "", "Erro ao verificar email de notificação!", "")
        emailexport.Subject = "Notificação de letras em vencimento"

        ' Chooses the body from the counts: tomorrow only, today only, or both. Only the both
        ' branch adds the pointer to the attached report and the automatic-sending line. When both
        ' counts are zero no branch runs, MessageBody is not assigned here, and the email is still
        ' sent below.
        If Val(Letras_Hoje) = 0 And Val(Letras_Amanha) > 0 Then
            emailexport.MessageBody = "  " + Chr(10) + Chr(13) + "Atenção..." + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Tem " + CStr(Letras_Amanha) + " Letra(s) a vencer amanhã."
        ElseIf Val(Letras_Hoje) > 0 And Val(Letras_Amanha) = 0 Then
            emailexport.MessageBody = "  " + Chr(10) + Chr(13) + "Atenção..." + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Tem " + CStr(Letras_Hoje) + " Letra(s) a vencer hoje."
        ElseIf Val(Letras_Hoje) > 0 And Val(Letras_Amanha) > 0 Then
            emailexport.MessageBody = "  " + Chr(10) + Chr(13) + "Atenção..." + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Tem " + CStr(Letras_Hoje) + " Letra(s) a vencer hoje." _
                + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Tem " + CStr(Letras_Amanha) + " Letra(s) a vencer amanhã." _
                + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Consultar relatório em anexo para mais informações." _
                + Chr(10) + Chr(13) + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Email enviado automaticamente pelo software BrirobexGlass"
        End If

        ' Links the PDF settings to the email, so SendEmail exports the prepared report to PDF as
        ' the attachment.
        emailexport.Export = Targetpdf_Hoje

        ' A send failure only shows a warning; the report is disposed afterwards on either path.
        Try
            emailexport.SendEmail(Relatorio)
        Catch
            MessageBox.Show("Falha ao enviar email de notificação de letras a vencer!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Relatorio.Dispose()

    End Sub

    ''' <summary>
    ''' Same flow as Envia_Email_Letras but for supplier letras to reformar. Counts come from
    ''' Verifica_Letras_Reformar_DiaActual and Verifica_Letras_Reformar_Amanha, and rows come from
    ''' LETRAS_FOR_CB and LETRAS_FOR_LN with Fornecedor in place of Cliente. It uses the template
    ''' RepLetrasFor.frx and writes the PDF file LetrasFor.pdf.
    ''' </summary>
    Private Sub Envia_Email_Letras_Reformar()

        Dim Dia_Actual = CStr(Date.Today.Date)
        Dim Letras_Hoje As Integer = Verifica_Letras_Reformar_DiaActual(Dia_Actual)

        Dim D_Actual As Date = Dia_Actual
        Dim Dia_Seguinte As Date

        Dim Mes_Amanha, Dia_Amanha As String

        Dim Amanha As String

        Dim Letras_Amanha As Integer

        Dim Relatorio As Object

        Dim localizacao_template As String
        Dim SQLQuery, SQLQuery_Amanha As String

        Dim Targetpdf_Hoje As FastReport.Export.Pdf.PDFExport


        '# São verificadas as letras em vencimento hoje e amanhã #

        Dia_Seguinte = D_Actual.AddDays(1)
        ' Same dd-mm-yyyy zero padding as in Envia_Email_Letras, needed for the style 105 text
        ' comparison in SQLQuery_Amanha.
        Dia_Amanha = Dia_Seguinte.Day.ToString
        If Dia_Amanha.Length = 1 Then
            Dia_Amanha = "0" + Dia_Amanha
        End If
        Mes_Amanha = Dia_Seguinte.Month.ToString
        If Mes_Amanha.Length = 1 Then
            Mes_Amanha = "0" + Mes_Amanha
        End If
        Amanha = Dia_Amanha + "-" + Mes_Amanha + "-" + Dia_Seguinte.Year.ToString
        Letras_Amanha = Verifica_Letras_Reformar_Amanha(Amanha)

        Relatorio = New FastReport.Report

        localizacao_template = My.Settings.Reports.ToString() + "\RepLetrasFor.frx"

        ' Filters on DataVencimento, the same column as the due-date email; only the tables and
        ' the party column differ, and the header/line union and LEFT OUTER JOIN behave the same
        ' way.
        SQLQuery = "SELECT Codigo,Fornecedor,DataVencimento,Valor FROM LETRAS_FOR_CB WHERE CONVERT(VARCHAR, DataVencimento, 105) =  '" + Dia_Actual + "'  union all  SELECT dbo.LETRAS_FOR_LN.Codigo, dbo.LETRAS_FOR_CB.Fornecedor, dbo.LETRAS_FOR_LN.DataVencimento, dbo.LETRAS_FOR_LN.Valor FROM dbo.LETRAS_FOR_LN LEFT OUTER JOIN dbo.LETRAS_FOR_CB ON dbo.LETRAS_FOR_LN.ID_CB = dbo.LETRAS_FOR_CB.ID WHERE (CONVERT(VARCHAR, dbo.LETRAS_FOR_LN.DataVencimento, 105) = '" + Dia_Actual + "')"

        SQLQuery_Amanha = "SELECT Codigo,Fornecedor,DataVencimento,Valor FROM LETRAS_FOR_CB WHERE CONVERT(VARCHAR, DataVencimento, 105) =  '" + Amanha + "'  union all  SELECT dbo.LETRAS_FOR_LN.Codigo, dbo.LETRAS_FOR_CB.Fornecedor, dbo.LETRAS_FOR_LN.DataVencimento, dbo.LETRAS_FOR_LN.Valor FROM dbo.LETRAS_FOR_LN LEFT OUTER JOIN dbo.LETRAS_FOR_CB ON dbo.LETRAS_FOR_LN.ID_CB = dbo.LETRAS_FOR_CB.ID WHERE (CONVERT(VARCHAR, dbo.LETRAS_FOR_LN.DataVencimento, 105) = '" + Amanha + "')"

        Try
            Relatorio.load(localizacao_template)
            For t As Integer = 0 To Relatorio.Dictionary.Connections.Count - 1
                Relatorio.Dictionary.Connections(t).ConnectionString = My.Settings.BrirobexConnectionString
            Next t
        Catch
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Relatorio.Dispose()
            Exit Sub
        End Try

        ' ADOQuery1 and ADOQuery2 in RepLetrasFor.frx receive today's and tomorrow's rows
        ' respectively, so that template must define both names.
        CType(Relatorio.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = SQLQuery

        CType(Relatorio.GetDataSource("ADOQuery2"), FastReport.Data.TableDataSource).SelectCommand = SQLQuery_Amanha

        Targetpdf_Hoje = New FastReport.Export.Pdf.PDFExport
        Targetpdf_Hoje.Background = True
        Targetpdf_Hoje.EmbeddingFonts = True
        Targetpdf_Hoje.Compressed = True
        Targetpdf_Hoje.PrintOptimized = True

        Relatorio.prepare()
        Relatorio.Export(Targetpdf_Hoje, "LetrasFor.pdf")

        Dim emailexport = New FastReport.Export.Email.EmailExport
        emailexport.Account.Host = Executa_Query_Retorna_Scalar_String("SELECT SMTP FROM CONFIGURACOES", "", "Erro ao verificar servidor email de envio de notificação!", "")
        emailexport.Account.Address = Executa_Query_Retorna_Scalar_String("SELECT FROMEMAIL FROM CONFIGURACOES", "", "Erro ao verificar email de envio de email de notificação!", "")
        emailexport.Account.UserName = Executa_Query_Retorna_Scalar_String("SELECT USERNAME FROM CONFIGURACOES", "", "Erro ao verificar utilizador de email de notificação!", "")
        emailexport.Account.Password = Executa_Query_Retorna_Scalar_String("SELECT USERPASS FROM CONFIGURACOES", "", "Erro ao verificar password email de notificação!", "")
        emailexport.Account.Port = Executa_Query_Retorna_Scalar_Integer("SELECT SmtpPort FROM CONFIGURACOES", "", "Erro ao verificar porta do servidor email de notificação!", 25)
        emailexport.Account.EnableSSL = Executa_Query_Retorna_Scalar_Boolean("SELECT SmtpSsl FROM CONFIGURACOES", "", "Erro ao verificar SSL do servidor email de notificação!", False)
        emailexport.Address = Executa_Query_Retorna_Scalar_String("SELECT EMAILNOTIFICAR FROM CONFIGURACOES", "", "Erro ao verificar email de notificação!", "")
        emailexport.Subject = "Notificação de letras a reformar"

        ' Same three-way choice of body text as the due-date email; with zero in both counts the
        ' body is left unassigned before sending.
        If Val(Letras_Hoje) = 0 And Val(Letras_Amanha) > 0 Then
            emailexport.MessageBody = "  " + Chr(10) + Chr(13) + "Atenção..." + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Tem " + CStr(Letras_Amanha) + " Letra(s) a reformar amanhã."
        ElseIf Val(Letras_Hoje) > 0 And Val(Letras_Amanha) = 0 Then
            emailexport.MessageBody = "  " + Chr(10) + Chr(13) + "Atenção..." + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Tem " + CStr(Letras_Hoje) + " Letra(s) a reformar hoje."
        ElseIf Val(Letras_Hoje) > 0 And Val(Letras_Amanha) > 0 Then
            emailexport.MessageBody = "  " + Chr(10) + Chr(13) + "Atenção..." + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Tem " + CStr(Letras_Hoje) + " Letra(s) a reformar hoje." _
                + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Tem " + CStr(Letras_Amanha) + " Letra(s) a reformar amanhã." _
                + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Consultar relatório em anexo para mais informações." _
                + Chr(10) + Chr(13) + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Email enviado automaticamente pelo software BrirobexGlass"
        End If

        emailexport.Export = Targetpdf_Hoje

        Try
            emailexport.SendEmail(Relatorio)
        Catch
            MessageBox.Show("Falha ao enviar email de notificação de letras a reformar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Relatorio.Dispose()

    End Sub

#End Region

#Region "--> Cheques"

    ''' <summary>
    ''' Emails a PDF of cheques not yet deposited; unlike the letras methods it counts nothing first
    ''' and sends the same fixed body on every call.
    ''' </summary>
    Private Sub Envia_Email_Cheques()

        Dim Relatorio As Object = New FastReport.Report
        Dim Dia_Actual = CStr(Date.Today.Date)

        Dim localizacao_template As String
        Dim SQLQuery As String

        Dim Targetpdf_Hoje As FastReport.Export.Pdf.PDFExport

        localizacao_template = My.Settings.Reports.ToString() + "\RepCheques.frx"

        ' Selects cheque payments (Cheque = 1) whose PaymentStatus is not 'A' and whose Depositado
        ' is 0. The first half takes cheques dated before today and the second those dated today,
        ' so together they cover every cheque date up to and including today. Dia_Actual is parsed
        ' with style 105, so it has to be dd-mm-yyyy text.
        SQLQuery = "SELECT Codigo,Nome_Cliente as Cliente,Num_Cheque as Cheque,DataCheque,Valor_Pagamento as Valor FROM PAGAMENTO_AUTO_CLI_CB WHERE PaymentStatus <> 'A' AND (Cheque = 1) AND Depositado = 0 and DataCheque < CONVERT(SMALLDATETIME, '" + Dia_Actual + "', 105) union all SELECT Codigo,Nome_Cliente as Cliente,Num_Cheque as Cheque,DataCheque,Valor_Pagamento as Valor FROM PAGAMENTO_AUTO_CLI_CB WHERE PaymentStatus <> 'A' AND (Cheque = 1) AND Depositado = 0 and DataCheque = CONVERT(SMALLDATETIME, '" + Dia_Actual + "', 105)"

        Try
            Relatorio.load(localizacao_template)
            For t As Integer = 0 To Relatorio.Dictionary.Connections.Count - 1
                Relatorio.Dictionary.Connections(t).ConnectionString = My.Settings.BrirobexConnectionString
            Next t
        Catch
            MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Relatorio.Dispose()
            Exit Sub
        End Try

        ' Only ADOQuery1 is replaced here; this template is driven by a single query.
        CType(Relatorio.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand = SQLQuery


        Targetpdf_Hoje = New FastReport.Export.Pdf.PDFExport
        Targetpdf_Hoje.Background = True
        Targetpdf_Hoje.EmbeddingFonts = True
        Targetpdf_Hoje.Compressed = True
        Targetpdf_Hoje.PrintOptimized = True

        ' Prepare must run before exporting; Cheques.pdf is written relative to the current
        ' directory.
        Relatorio.prepare()
        Relatorio.Export(Targetpdf_Hoje, "Cheques.pdf")

        Dim emailexport = New FastReport.Export.Email.EmailExport
        emailexport.Account.Host = Executa_Query_Retorna_Scalar_String("SELECT SMTP FROM CONFIGURACOES", "", "Erro ao verificar servidor email de envio de notificação!", "")
        emailexport.Account.Address = Executa_Query_Retorna_Scalar_String("SELECT FROMEMAIL FROM CONFIGURACOES", "", "Erro ao verificar email de envio de email de notificação!", "")
        emailexport.Account.UserName = Executa_Query_Retorna_Scalar_String("SELECT USERNAME FROM CONFIGURACOES", "", "Erro ao verificar utilizador de email de notificação!", "")
        emailexport.Account.Password = Executa_Query_Retorna_Scalar_String("SELECT USERPASS FROM CONFIGURACOES", "", "Erro ao verificar password email de notificação!", "")
        emailexport.Account.Port = Executa_Query_Retorna_Scalar_Integer("SELECT SmtpPort FROM CONFIGURACOES", "", "Erro ao verificar porta do servidor email de notificação!", 25)
        emailexport.Account.EnableSSL = Executa_Query_Retorna_Scalar_Boolean("SELECT SmtpSsl FROM CONFIGURACOES", "", "Erro ao verificar SSL do servidor email de notificação!", False)
        emailexport.Address = Executa_Query_Retorna_Scalar_String("SELECT EMAILNOTIFICAR FROM CONFIGURACOES", "", "Erro ao verificar email de notificação!", "")
        emailexport.Subject = "Notificação de cheques a depositar"

        emailexport.MessageBody = "  " + Chr(10) + Chr(13) + "Existem cheques a depositar..." + Chr(10) + Chr(13) + "Consultar relatório em anexo para mais informações." + Chr(10) + Chr(13) + Chr(10) + Chr(13) + "Email enviado automaticamente pelo software BrirobexGlass"

        ' The attachment uses the same PDF settings as the file exported above.
        emailexport.Export = Targetpdf_Hoje

        Try
            emailexport.SendEmail(Relatorio)
        Catch
            MessageBox.Show("Falha ao enviar email de notificação de cheques a depositar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        ' Reached after both a successful send and a send failure, so the report is always
        ' released at the end of this method.
        Relatorio.Dispose()

    End Sub

#End Region


End Class
