Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting
Imports BrirobexComponents.Funcoes_Partilhadas

' The dashboard's counting, chart and shortcut members that Form1_Load, the e-mail senders and the
' designer's controls call. The dates arrive as the dd-mm-yyyy strings that Form1_Load builds.
Partial Public Class MenuPrincipal
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>Sends the deposit e-mail off the UI thread (Form1_Load starts it).</summary>
    Private threadCheques As System.Threading.Thread

    ''' <summary>Height a shortcut panel grows back to after its PictureBox collapses it.</summary>
    Private Const AlturaPainelAtalhos As Integer = 230

#Region "--> Contagens"

    ''' <summary>
    ''' dd-mm-yyyy (or the short date of the current culture, as Form1_Load passes it) as a Date.
    ''' </summary>
    Private Shared Function Data_Alerta(ByVal data As String) As Date
        Dim d As Date
        If Date.TryParseExact(data, "dd-MM-yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
        Return CDate(data)
    End Function

    ''' <summary>
    ''' Number of rows in the header and line tables given whose DataVencimento falls in
    ''' [desde, ate] (whole days).
    ''' </summary>
    Private Shared Function Conta_Letras(ByVal tabelaCb As String, ByVal tabelaLn As String, ByVal desde As Date, ByVal ate As Date) As Integer
        Dim sql As String = "SELECT (SELECT COUNT(*) FROM " & tabelaCb & " WHERE DataVencimento >= @Desde AND DataVencimento < @Ate)" &
                            " + (SELECT COUNT(*) FROM " & tabelaLn & " WHERE DataVencimento >= @Desde AND DataVencimento < @Ate)"
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using cmd As New SqlCommand(sql, cn)
                    cmd.Parameters.AddWithValue("@Desde", desde.Date)
                    cmd.Parameters.AddWithValue("@Ate", ate.Date.AddDays(1))
                    cn.Open()
                    Return CInt(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar letras em vencimento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 0
        End Try
    End Function

    ''' <summary>Customer bills (LETRAS_CB and LETRAS_LN) due on the day given.</summary>
    Private Function Verifica_Letras_Vencimento_DiaActual(ByVal data As String) As Integer
        Dim d As Date = Data_Alerta(data)
        Return Conta_Letras("LETRAS_CB", "LETRAS_LN", d, d)
    End Function

    ''' <summary>Customer bills due tomorrow (the day given).</summary>
    Private Function Verifica_Letras_Vencimento_Amanha(ByVal data As String) As Integer
        Dim d As Date = Data_Alerta(data)
        Return Conta_Letras("LETRAS_CB", "LETRAS_LN", d, d)
    End Function

    ''' <summary>
    ''' Customer bills due within 3 days: the day given is today plus four, so the three days
    ''' after tomorrow up to it.
    ''' </summary>
    Private Function Verifica_Letras_Vencimento_3Dias(ByVal data As String) As Integer
        Dim d As Date = Data_Alerta(data)
        Return Conta_Letras("LETRAS_CB", "LETRAS_LN", d.AddDays(-2), d)
    End Function

    ''' <summary>Supplier bills (LETRAS_FOR_CB and LETRAS_FOR_LN) to renew on the day given.</summary>
    Private Function Verifica_Letras_Reformar_DiaActual(ByVal data As String) As Integer
        Dim d As Date = Data_Alerta(data)
        Return Conta_Letras("LETRAS_FOR_CB", "LETRAS_FOR_LN", d, d)
    End Function

    ''' <summary>Supplier bills to renew tomorrow (the day given).</summary>
    Private Function Verifica_Letras_Reformar_Amanha(ByVal data As String) As Integer
        Dim d As Date = Data_Alerta(data)
        Return Conta_Letras("LETRAS_FOR_CB", "LETRAS_FOR_LN", d, d)
    End Function

    ''' <summary>Supplier bills to renew within 3 days (the day given is today plus four).</summary>
    Private Function Verifica_Letras_Reformar_3Dias(ByVal data As String) As Integer
        Dim d As Date = Data_Alerta(data)
        Return Conta_Letras("LETRAS_FOR_CB", "LETRAS_FOR_LN", d.AddDays(-2), d)
    End Function

    ''' <summary>
    ''' Supplier cheques (PAGAMENTO_AUTO_FORN_CB) dated the day after the one given, not cancelled.
    ''' </summary>
    Private Function Verifica_Cheques_Descontar_Amanha(ByVal dataHoje As String) As Integer
        Dim amanha As Date = Data_Alerta(dataHoje).AddDays(1)
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using cmd As New SqlCommand("SELECT COUNT(*) FROM PAGAMENTO_AUTO_FORN_CB WHERE PaymentStatus <> 'A' AND (Cheque = 1) AND DataCheque >= @Desde AND DataCheque < @Ate", cn)
                    cmd.Parameters.AddWithValue("@Desde", amanha)
                    cmd.Parameters.AddWithValue("@Ate", amanha.AddDays(1))
                    cn.Open()
                    Return CInt(cmd.ExecuteScalar())
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar existencia de cheques a descontar amanhã!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return 0
        End Try
    End Function

#End Region

#Region "--> Cheques a descontar"

    ''' <summary>
    ''' Same flow as Envia_Email_Cheques, for the supplier cheques to cash today and tomorrow
    ''' (PAGAMENTO_AUTO_FORN_CB, template RepChequesFor.frx, file ChequesFor.pdf).
    ''' </summary>
    Private Sub Envia_Email_Cheques_Descontar()

        Dim Relatorio As Object = New FastReport.Report
        Dim Dia_Actual As Date = Date.Today
        Dim localizacao_template As String = My.Settings.Reports.ToString() + "\RepChequesFor.frx"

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

        ' The report's own query takes the two days as text in style 105, like the other templates.
        Dim hoje As String = Dia_Actual.ToString("dd-MM-yyyy", CultureInfo.InvariantCulture)
        Dim amanha As String = Dia_Actual.AddDays(1).ToString("dd-MM-yyyy", CultureInfo.InvariantCulture)
        CType(Relatorio.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource).SelectCommand =
            "SELECT Codigo,Nome_Fornecedor as Fornecedor,Num_Cheque as Cheque,DataCheque,Valor_Pagamento as Valor FROM PAGAMENTO_AUTO_FORN_CB WHERE PaymentStatus <> 'A' AND (Cheque = 1) AND " &
            "(CONVERT(VARCHAR, DataCheque, 105) = '" & hoje & "' OR CONVERT(VARCHAR, DataCheque, 105) = '" & amanha & "')"

        Dim Targetpdf As New FastReport.Export.Pdf.PDFExport
        Targetpdf.Background = True
        Targetpdf.EmbeddingFonts = True
        Targetpdf.Compressed = True
        Targetpdf.PrintOptimized = True

        Relatorio.prepare()
        Relatorio.Export(Targetpdf, "ChequesFor.pdf")

        Dim emailexport = New FastReport.Export.Email.EmailExport
        emailexport.Account.Host = Executa_Query_Retorna_Scalar_String("SELECT SMTP FROM CONFIGURACOES", "", "Erro ao verificar servidor email de envio de notificação!", "")
        emailexport.Account.Address = Executa_Query_Retorna_Scalar_String("SELECT FROMEMAIL FROM CONFIGURACOES", "", "Erro ao verificar email de envio de email de notificação!", "")
        emailexport.Account.UserName = Executa_Query_Retorna_Scalar_String("SELECT USERNAME FROM CONFIGURACOES", "", "Erro ao verificar utilizador de email de notificação!", "")
        emailexport.Account.Password = Executa_Query_Retorna_Scalar_String("SELECT USERPASS FROM CONFIGURACOES", "", "Erro ao verificar password email de notificação!", "")
        emailexport.Account.Port = Executa_Query_Retorna_Scalar_Integer("SELECT SmtpPort FROM CONFIGURACOES", "", "Erro ao verificar porta do servidor email de notificação!", 25)
        emailexport.Account.EnableSSL = Executa_Query_Retorna_Scalar_Boolean("SELECT SmtpSsl FROM CONFIGURACOES", "", "Erro ao verificar SSL do servidor email de notificação!", False)
        emailexport.Address = Executa_Query_Retorna_Scalar_String("SELECT EMAILNOTIFICAR FROM CONFIGURACOES", "", "Erro ao verificar email de notificação!", "")
        emailexport.Subject = "Notificação de cheques a descontar"
        emailexport.MessageBody = "  " + Chr(10) + Chr(13) + "Existem cheques a descontar..." + Chr(10) + Chr(13) + "Consultar relatório em anexo para mais informações."
        emailexport.Export = Targetpdf

        Try
            emailexport.SendEmail(Relatorio)
        Catch
            MessageBox.Show("Falha ao enviar email de notificação de cheques a descontar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Relatorio.Dispose()

    End Sub

#End Region

#Region "--> Guias de remessa por faturar"

    ''' <summary>
    ''' Lists in DataGridViewX6 the remittance guides (Tipo_Doc 7) not cancelled with lines not
    ''' yet exported to an invoice (DOCUMENTO_LN.Export_FT), with their age in days and the
    ''' percentage of lines already invoiced. GroupPanel6 shows only when there is one.
    ''' </summary>
    Private Sub VerificaGuiasRemessaAFaturar()
        Dim sql As String = "SELECT cb.Codigo, cb.DataEmissao, " &
                            "SUM(CASE WHEN ln.Export_FT = 1 THEN 1 ELSE 0 END) AS LinhasFaturadas, COUNT(*) AS Linhas " &
                            "FROM DOCUMENTO_CB cb INNER JOIN DOCUMENTO_LN ln ON ln.Codigo = cb.Codigo_Auto " &
                            "WHERE cb.Tipo_Doc = @TipoDoc AND ISNULL(cb.InvoiceStatus, '') <> 'A' " &
                            "GROUP BY cb.Codigo, cb.DataEmissao " &
                            "HAVING SUM(CASE WHEN ln.Export_FT = 1 THEN 1 ELSE 0 END) < COUNT(*) " &
                            "ORDER BY cb.DataEmissao"
        Dim tabela As New DataTable
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using cmd As New SqlCommand(sql, cn)
                    cmd.Parameters.AddWithValue("@TipoDoc", 7)
                    Using da As New SqlDataAdapter(cmd)
                        da.Fill(tabela)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show("Erro ao verificar guias de remessa por faturar!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            GroupPanel6.Visible = False
            Exit Sub
        End Try

        tabela.Columns.Add("Dias", GetType(Integer))
        tabela.Columns.Add("PercentFaturado", GetType(String))
        For Each linha As DataRow In tabela.Rows
            If Not IsDBNull(linha("DataEmissao")) Then
                linha("Dias") = CInt((Date.Today - CDate(linha("DataEmissao")).Date).TotalDays)
            End If
            Dim total As Integer = CInt(linha("Linhas"))
            Dim faturadas As Integer = If(IsDBNull(linha("LinhasFaturadas")), 0, CInt(linha("LinhasFaturadas")))
            linha("PercentFaturado") = If(total > 0, (100.0 * faturadas / total).ToString("0.00") & " %", "0.00 %")
        Next

        DataGridViewX6.AutoGenerateColumns = False
        DataGridViewX6.DataSource = tabela
        LabelX18.Text = tabela.Rows.Count.ToString
        GroupPanel6.Visible = tabela.Rows.Count > 0
    End Sub

    Private Sub TmrDataRefresh_Tick(sender As Object, e As System.EventArgs) Handles TmrDataRefresh.Tick
        If Verifica_Modulo_Facturacao() = True Then
            VerificaGuiasRemessaAFaturar()
        End If
    End Sub

    Private Sub DataGridViewX6_DataBindingComplete(sender As Object, e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles DataGridViewX6.DataBindingComplete
        DataGridViewX6.ClearSelection()
    End Sub

    ''' <summary>"detalhes" of the guides panel: opens the remittance guides as the ribbon does.</summary>
    Private Sub LabelX19_Click(sender As Object, e As System.EventArgs) Handles LabelX19.Click
        Principal.ButtonItem36.PerformClick()
    End Sub

    Private Sub LabelX19_MouseHover(sender As Object, e As System.EventArgs) Handles LabelX19.MouseHover
        Me.LabelX19.ForeColor = Color.Blue
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub LabelX19_MouseLeave(sender As Object, e As System.EventArgs) Handles LabelX19.MouseLeave
        Me.LabelX19.ForeColor = Color.Black
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "--> Atalhos"

    ''' <summary>Simplified invoices ("Vendas a Dinheiro"): the ribbon's ButtonItem34.</summary>
    Private Sub Label32_Click(sender As Object, e As System.EventArgs) Handles Label32.Click
        Principal.ButtonItem34.PerformClick()
    End Sub

    Private Sub Label32_MouseEnter(sender As Object, e As System.EventArgs) Handles Label32.MouseEnter
        Me.Label32.ForeColor = Color.Blue
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub Label32_MouseLeave(sender As Object, e As System.EventArgs) Handles Label32.MouseLeave
        Me.Label32.ForeColor = Color.Black
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The shortcut links follow the permission keys of the ribbon buttons they stand for.
    ''' </summary>
    Private Sub SecurityAppSection()
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.FATURAS_SIMPLIFICADAS", "L") Then Label32.Enabled = False
        If Not SecurityAppAccess("FRM.VENDAS.DOCUMENTOS.GUIAS.REMESSA", "L") Then LabelX19.Enabled = False
    End Sub

    ''' <summary>Grows the panel that PictureBox1/2/3 collapsed back to its height, then stops.</summary>
    Private Sub Abre_Painel(ByVal painel As Panel, ByVal timer As System.Windows.Forms.Timer)
        painel.Height = Math.Min(painel.Height + 23, AlturaPainelAtalhos)
        If painel.Height >= AlturaPainelAtalhos Then timer.Enabled = False
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        Abre_Painel(Panel1, Timer1)
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As System.EventArgs) Handles Timer2.Tick
        Abre_Painel(Panel2, Timer2)
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As System.EventArgs) Handles Timer3.Tick
        Abre_Painel(Panel3, Timer3)
    End Sub

#End Region

#Region "--> Gráfico"

    ''' <summary>Monthly net sales of the current year (invoices, simplified invoices and invoice-receipts less credit notes).</summary>
    Private Sub Carrega_Grafico_Vendas()
        Carrega_Grafico("SELECT MONTH(DataEmissao) AS Mes, SUM(CASE WHEN Tipo_Doc = 11 THEN -GrandTotal ELSE GrandTotal END) AS Valor FROM DOCUMENTO_CB " &
                        "WHERE Tipo_Doc IN (1, 11, 13, 45) AND ISNULL(InvoiceStatus, '') <> 'A' AND DataEmissao >= @Desde AND DataEmissao < @Ate GROUP BY MONTH(DataEmissao)")
    End Sub

    ''' <summary>Monthly square metres of the current year's production orders.</summary>
    Private Sub Carrega_Grafico_M2()
        Carrega_Grafico("SELECT MONTH(cb.DataEmissao) AS Mes, SUM(ln.Area) AS Valor FROM DOCUMENTO_LN ln INNER JOIN DOCUMENTO_CB cb ON ln.Codigo = cb.Codigo_Auto " &
                        "WHERE cb.Tipo_Doc IN (3, 4, 5, 6) AND ISNULL(cb.InvoiceStatus, '') <> 'A' AND cb.DataEmissao >= @Desde AND cb.DataEmissao < @Ate GROUP BY MONTH(cb.DataEmissao)")
    End Sub

    Private Sub Carrega_Grafico(ByVal sql As String)
        Dim valores(11) As Double
        Try
            Using cn As New SqlConnection(My.Settings.BrirobexConnectionString)
                Using cmd As New SqlCommand(sql, cn)
                    cmd.Parameters.AddWithValue("@Desde", New Date(Date.Today.Year, 1, 1))
                    cmd.Parameters.AddWithValue("@Ate", New Date(Date.Today.Year + 1, 1, 1))
                    cn.Open()
                    Using rd As SqlDataReader = cmd.ExecuteReader()
                        While rd.Read()
                            Dim mes As Integer = CInt(rd("Mes"))
                            If mes >= 1 AndAlso mes <= 12 AndAlso Not IsDBNull(rd("Valor")) Then valores(mes - 1) = CDbl(rd("Valor"))
                        End While
                    End Using
                End Using
            End Using
        Catch ex As Exception
            MessageBox.Show("Erro ao carregar gráfico!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

        Dim serie As Series = Chart1.Series(0)
        serie.Points.Clear()
        For mes As Integer = 1 To 12
            serie.Points.AddXY(CultureInfo.CurrentCulture.DateTimeFormat.GetAbbreviatedMonthName(mes), Math.Round(valores(mes - 1), 2))
        Next
    End Sub

#End Region

End Class
