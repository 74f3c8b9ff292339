' Event handlers for a customer-debt control form. On load it reads the currency and
' notification-mail settings. After that, the consultation mode combo (GbConsulta) sets the layout
' and fills FiltroDataGridView with customers or salesmen from SQL Server. The search box
' re-queries that grid by name or by code, depending on two toolstrip menu items, and every query
' string goes through a row-access filter before it runs. Printing clicks BtnOk, loads one of two
' FastReport templates, points ADOQuery1 at the query field for the current mode, localises the
' header texts and shows the preview.
Imports System.Data.SqlClient
Imports FastReport
Imports FastReport.Data

Partial Public Class Controlo_Deb_Clientes
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Controlo_Deb_ClientesNEW_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes one log line with the user label, the current date and long time, the form title
        ' and the word FECHAR, so each close is recorded with who closed which form.
        Call Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub Controlo_Deb_ClientesNEW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Widen receives the whole form, so it runs before any other setup here.
        ToolStripTextBoxes.Widen(Me)

        Principal.Refresh()
        ' Changing SelectedIndex raises GbConsulta_SelectedIndexChanged right away, so the first
        ' grid load and layout happen here. That is before the currency, mail settings and seller
        ' codes below are read, and before SecurityFilterRowsAccess runs. If the index is already
        ' 0, no event fires and the grid stays empty until the user picks a mode.
        GbConsulta.SelectedIndex = 0

        SimbMoeda = Get_Simbolo_Moeda()

        ' The notification-mail SMTP server, port, SSL flag, sender, Bcc and credentials are read
        ' once per form load into fields. Changes to those settings made while the form is open
        ' are not picked up.
        _emailNotifySmtp = _Get_Notify_SMTP()
        _emailNotifyPort = _Get_Notify_PORT()
        _emailNotifySsl = _Get_Notify_SSL()
        _emailNotifyFrom = _Get_Notify_FROMEMAIL()
        _emailNotifyBcc = _Get_Notify_BccEMAIL()
        _emailNotifyUsername = _Get_Notify_USERNAME()
        _emailNotifyPassword = _Get_Notify_USERPASS()
        _sellerClientCodes = LoadSellerClientCodes()

        Call SecurityFilterRowsAccess()

    End Sub

    ''' <summary>
    ''' Modes are matched on the combo's displayed text in both Portuguese and English, so renaming
    ''' an item breaks the match. Layout is set in up to three passes; the first pass sets width and
    ''' GroupBox2 visibility for the by-date and other cases.
    ''' </summary>
    Private Sub GbConsulta_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GbConsulta.SelectedIndexChanged

        ' SqlDataAdapter.Fill opens the closed connection and closes it again after filling, so
        ' the connection is never opened explicitly here.
        Dim LocalSQLCn As String = My.Settings.BrirobexConnectionString
        Dim MyLocalSQLCn As New SqlConnection(LocalSQLCn)

        If (GbConsulta.Text = "Por Data") Or (GbConsulta.Text = "By Date") Then
            chkContencioso.Enabled = True
            GroupBox2.Visible = False

            Me.Width = 738

        Else
            GroupBox2.Visible = True

            Me.Width = 1024

        End If

        If (GbConsulta.Text = "Por Cliente") Or (GbConsulta.Text = "By Customer") Then
            chkContencioso.Enabled = True

            ' Only these four idioma values relabel GroupBox2. Any other value keeps the previous
            ' caption, and the it-IT and fr-FR cases use the Portuguese text.
            Select Case My.Settings.idioma
                Case "it-IT"
                    GroupBox2.Text = "Clientes"
                Case "fr-FR"
                    GroupBox2.Text = "Clientes"
                Case "en-EN"
                    GroupBox2.Text = "Customers"
                Case "pt-PT"
                    GroupBox2.Text = "Clientes"
            End Select

            Dim dataset1 As New DataSet()

            ' The shared field Select_Por_Cliente_Dentro_Prazo is reused as the grid's lookup
            ' query and is overwritten by each mode and each search.
            Select_Por_Cliente_Dentro_Prazo = "SELECT Codigo_Manual as Codigo, Nome_Cliente FROM CLIENTES"
            Select_Por_Cliente_Dentro_Prazo = SecurityFilterRowsAccessSqlFilter1(Select_Por_Cliente_Dentro_Prazo)

            Dim dataadapter1 As New SqlDataAdapter(Select_Por_Cliente_Dentro_Prazo, MyLocalSQLCn)

            dataadapter1.Fill(dataset1, "CLIENTES")
            FiltroDataGridView.DataSource = dataset1.Tables("CLIENTES")

            ' Column 0 is fixed at 80 pixels and column 1 fills the rest. This relies on every
            ' lookup query returning the code first and the name second.
            FiltroDataGridView.Columns(0).Width = 80
            FiltroDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' ToolStripDropDownButton3 is enabled only while the customer mode is active; every
            ' other mode disables it.
            ToolStripDropDownButton3.Enabled = True
        Else
            ToolStripDropDownButton3.Enabled = False
        End If

        If (GbConsulta.Text = "Por Vendedor") Or (GbConsulta.Text = "By Salesman") Then
            chkContencioso.Enabled = True

            Select Case My.Settings.idioma
                Case "it-IT"
                    GroupBox2.Text = "Vendedores"
                Case "fr-FR"
                    GroupBox2.Text = "Vendedores"
                Case "en-EN"
                    GroupBox2.Text = "Sellers"
                Case "pt-PT"
                    GroupBox2.Text = "Vendedores"
            End Select

            Dim dataset2 As New DataSet()

            ' Salesmen come from FUNCIONARIOS rows with VENDEDOR = 1. They are aliased to the same
            ' Codigo and Nome_Cliente names as customers, so the grid and report code treat both
            ' lists alike.
            Select_Por_Cliente_Dentro_Prazo = "SELECT CODCONTABILISTICO as Codigo, NOME AS Nome_Cliente FROM FUNCIONARIOS WHERE VENDEDOR = 1"
            Select_Por_Cliente_Dentro_Prazo = SecurityFilterRowsAccessSqlFilter2(Select_Por_Cliente_Dentro_Prazo)

            Dim dataadapter2 As New SqlDataAdapter(Select_Por_Cliente_Dentro_Prazo, MyLocalSQLCn)

            dataadapter2.Fill(dataset2, "FUNCIONARIOS")
            FiltroDataGridView.DataSource = dataset2.Tables("FUNCIONARIOS")

            FiltroDataGridView.Columns(0).Width = 80
            FiltroDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        End If
        ' This block runs after the ones above, so the Visible and Width it sets are the ones that
        ' remain for every mode except by-date, which keeps the layout set in the first block.
        If (GbConsulta.Text = "Em Contencioso") Or (GbConsulta.Text = "On Litigious") Then
            ' In litigious mode chkContencioso is disabled. It stays enabled in the date, customer
            ' and salesman modes.
            chkContencioso.Enabled = False


            GroupBox2.Visible = False

            Me.Width = 738
        ElseIf (GbConsulta.Text <> "Por Data") And (GbConsulta.Text <> "By Date") Then
            GroupBox2.Visible = True

            Me.Width = 1024
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke and re-queries the database each time. Only the customer and
    ''' salesman modes react; in date or litigious mode typing leaves the grid unchanged.
    ''' </summary>
    Private Sub ToolStripTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripTextBox1.TextChanged

        Dim LocalSQLCn As String = My.Settings.BrirobexConnectionString
        Dim MyLocalSQLCn As New SqlConnection(LocalSQLCn)

        ' Only NomeToolStripMenuItem's check is read. When it is unchecked the search falls to the
        ' code branch, whichever of the two items is checked.
        If NomeToolStripMenuItem.Checked = True Then

            If (GbConsulta.Text = "Por Cliente") Or (GbConsulta.Text = "By Customer") Then

                Dim dataset1 As New DataSet()

                ' Single quotes are doubled so the typed text stays inside the SQL literal. The
                ' text is wrapped in % on both sides, so it matches anywhere in the name; for
                ' example, "sil" finds "Silva" and "Vasilis". An empty box matches every non-null
                ' name. Any % or _ the user types keeps its LIKE wildcard meaning.
                Select_Por_Cliente_Dentro_Prazo = "SELECT Codigo_Manual as Codigo, Nome_Cliente  FROM CLIENTES where Nome_Cliente like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' "
                Select_Por_Cliente_Dentro_Prazo = SecurityFilterRowsAccessSqlFilter1(Select_Por_Cliente_Dentro_Prazo)
                Dim dataadapter1 As New SqlDataAdapter(Select_Por_Cliente_Dentro_Prazo, MyLocalSQLCn)

                dataadapter1.Fill(dataset1, "CLIENTES")
                FiltroDataGridView.DataSource = dataset1.Tables("CLIENTES")

                FiltroDataGridView.Columns(0).Width = 80
                FiltroDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End If

            If (GbConsulta.Text = "Por Vendedor") Or (GbConsulta.Text = "By Salesman") Then

                Dim dataset4 As New DataSet()

                Select_Por_Cliente_Dentro_Prazo = "SELECT CODCONTABILISTICO as Codigo, NOME AS Nome_Cliente FROM FUNCIONARIOS WHERE VENDEDOR = 1 and Nome like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' "
                Select_Por_Cliente_Dentro_Prazo = SecurityFilterRowsAccessSqlFilter2(Select_Por_Cliente_Dentro_Prazo)
                Dim dataadapter4 As New SqlDataAdapter(Select_Por_Cliente_Dentro_Prazo, MyLocalSQLCn)

                dataadapter4.Fill(dataset4, "FUNCIONARIOS")
                FiltroDataGridView.DataSource = dataset4.Tables("FUNCIONARIOS")

                FiltroDataGridView.Columns(0).Width = 80
                FiltroDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End If

        Else
            If (GbConsulta.Text = "Por Cliente") Or (GbConsulta.Text = "By Customer") Then

                Dim dataset3 As New DataSet()

                ' The code search matches a substring of Codigo_Manual, not a prefix, so typing
                ' "12" also finds "A120".
                Select_Por_Cliente_Dentro_Prazo = "SELECT Codigo_Manual as Codigo, Nome_Cliente FROM CLIENTES where Codigo_Manual like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%'"
                Select_Por_Cliente_Dentro_Prazo = SecurityFilterRowsAccessSqlFilter1(Select_Por_Cliente_Dentro_Prazo)
                Dim dataadapter3 As New SqlDataAdapter(Select_Por_Cliente_Dentro_Prazo, MyLocalSQLCn)

                dataadapter3.Fill(dataset3, "CLIENTES")
                FiltroDataGridView.DataSource = dataset3.Tables("CLIENTES")

                FiltroDataGridView.Columns(0).Width = 80
                FiltroDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End If

            If (GbConsulta.Text = "Por Vendedor") Or (GbConsulta.Text = "By Salesman") Then

                Dim dataset5 As New DataSet()

                ' For salesmen the code search runs on CODCONTABILISTICO, the same column shown as
                ' Codigo in the grid.
                Select_Por_Cliente_Dentro_Prazo = "SELECT CODCONTABILISTICO as Codigo, NOME AS Nome_Cliente FROM FUNCIONARIOS WHERE VENDEDOR = 1 and CODCONTABILISTICO like '%" + Replace(ToolStripTextBox1.Text, "'", "''") + "%' "
                Select_Por_Cliente_Dentro_Prazo = SecurityFilterRowsAccessSqlFilter2(Select_Por_Cliente_Dentro_Prazo)
                Dim dataadapter5 As New SqlDataAdapter(Select_Por_Cliente_Dentro_Prazo, MyLocalSQLCn)

                dataadapter5.Fill(dataset5, "FUNCIONARIOS")
                FiltroDataGridView.DataSource = dataset5.Tables("FUNCIONARIOS")

                FiltroDataGridView.Columns(0).Width = 80
                FiltroDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


            End If

        End If


        ' This block tests the menu item's caption, not the search text. When it applies, it runs
        ' after the search above and replaces the grid with the full unfiltered list. In customer
        ' mode the name column is aliased Nome here instead of Nome_Cliente.
        If NomeToolStripMenuItem.Text = "" Then
            If (GbConsulta.Text = "Por Cliente") Or (GbConsulta.Text = "By Customer") Then
                Dim dataset4 As New DataSet()

                Select_Por_Cliente_Dentro_Prazo = "SELECT Codigo_Manual as Codigo, Nome_Cliente as Nome FROM CLIENTES"
                Select_Por_Cliente_Dentro_Prazo = SecurityFilterRowsAccessSqlFilter1(Select_Por_Cliente_Dentro_Prazo)
                Dim dataadapter4 As New SqlDataAdapter(Select_Por_Cliente_Dentro_Prazo, MyLocalSQLCn)

                dataadapter4.Fill(dataset4, "CLIENTES")
                FiltroDataGridView.DataSource = dataset4.Tables("CLIENTES")

                FiltroDataGridView.Columns(0).Width = 80
                FiltroDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End If

            If (GbConsulta.Text = "Por Vendedor") Or (GbConsulta.Text = "By Salesman") Then

                Dim dataset6 As New DataSet()

                Select_Por_Cliente_Dentro_Prazo = "SELECT CODCONTABILISTICO as Codigo, NOME AS Nome_Cliente FROM FUNCIONARIOS WHERE VENDEDOR = 1"
                Select_Por_Cliente_Dentro_Prazo = SecurityFilterRowsAccessSqlFilter2(Select_Por_Cliente_Dentro_Prazo)
                Dim dataadapter6 As New SqlDataAdapter(Select_Por_Cliente_Dentro_Prazo, MyLocalSQLCn)

                dataadapter6.Fill(dataset6, "FUNCIONARIOS")
                FiltroDataGridView.DataSource = dataset6.Tables("FUNCIONARIOS")

                FiltroDataGridView.Columns(0).Width = 80
                FiltroDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            End If

        End If
    End Sub

    ''' <summary>
    ''' The two menu items act as a pair of radio options: checking one unchecks the other. Changing
    ''' the choice does not re-run the search until the text changes again.
    ''' </summary>
    Private Sub CódigoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CódigoToolStripMenuItem.Click
        CódigoToolStripMenuItem.Checked = True
        NomeToolStripMenuItem.Checked = False
    End Sub

    Private Sub NomeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NomeToolStripMenuItem.Click
        CódigoToolStripMenuItem.Checked = False
        NomeToolStripMenuItem.Checked = True
    End Sub
    Private Sub NormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalToolStripMenuItem.Click
        ' PerformClick raises BtnOk's Click handler before any report is loaded. The query fields
        ' read further down are used in whatever state that handler leaves them.
        Call BtnOk.PerformClick()

        ' Yes loads the detailed template Controlo_Debitos_Clientes.frx and No loads
        ' Controlo_Debitos_Clientes_SP.frx. Both are taken from the folder in My.Settings.Reports.
        If (BrirobexComponents.MessageBox.Show("Deseja imprimir o mapa detalhado?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
            Try
                ' The bare Catch also covers the connection loop. Any failure while loading or
                ' rewiring shows the same file-not-found message and ends the handler without
                ' showing a report.
                report.Load(My.Settings.Reports.ToString & "\Controlo_Debitos_Clientes.frx")

                Dim i As Integer
                ' Every connection stored in the template is repointed to the application's
                ' connection string. With no connections c is -1, and the loop runs zero times.
                Dim c As Integer = report.Dictionary.Connections.Count - 1
                For i = 0 To c
                    report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
                Next
            Catch
                BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
        Else
            Try
                report.Load(My.Settings.Reports.ToString & "\Controlo_Debitos_Clientes_SP.frx")

                Dim i As Integer
                Dim c As Integer = report.Dictionary.Connections.Count - 1
                For i = 0 To c
                    report.Dictionary.Connections(i).ConnectionString = My.Settings.BrirobexConnectionString
                Next
            Catch
                BrirobexComponents.MessageBox.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
        End If


        Dim table_ds_Por_Data_Dentro_Prazo2, table_ds_Por_Cliente_Dentro_Prazo2 As TableDataSource

        ' Each case replaces the SelectCommand of the template's ADOQuery1 source with the query
        ' field for the current mode. If the text matches no case, the template's own command is
        ' left as loaded.
        Select Case GbConsulta.Text

            Case "Por Data", "By Date"


                table_ds_Por_Data_Dentro_Prazo2 = report.GetDataSource("ADOQuery1")
                ' The by-date report uses Select_Por_Data_Dentro_Prazo2. The customer and salesman
                ' cases both use Select_Por_Cliente_Dentro_Prazo2, and the litigious case uses
                ' Select_Contencioso.
                table_ds_Por_Data_Dentro_Prazo2.SelectCommand = Select_Por_Data_Dentro_Prazo2

                Dim PeriodoLabel As TextObject = report.FindObject("mmData")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        ' The period uses the date pickers' displayed text, so the report shows
                        ' dates in the pickers' own format. For example, "From: 01/03/2024    To:
                        ' 31/03/2024" in English.
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                    Case "fr-FR"
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                    Case "en-EN"
                        PeriodoLabel.Text = "From: " + Me.DtpData_Inicio.Text + "    To: " + Me.DtpData_Fim.Text
                    Case "pt-PT"
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                End Select

                Dim TipoRelatorio As TextObject = report.FindObject("mmTipo_Relatorio")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        TipoRelatorio.Text = "Relatório Por Data"
                    Case "fr-FR"
                        TipoRelatorio.Text = "Relatório Por Data"
                    Case "en-EN"
                        TipoRelatorio.Text = "Report by date"
                    Case "pt-PT"
                        TipoRelatorio.Text = "Relatório Por Data"
                End Select

            Case "Por Cliente", "By Customer"


                table_ds_Por_Cliente_Dentro_Prazo2 = report.GetDataSource("ADOQuery1")
                table_ds_Por_Cliente_Dentro_Prazo2.SelectCommand = Select_Por_Cliente_Dentro_Prazo2

                Dim PeriodoLabel As TextObject = report.FindObject("mmData")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                    Case "fr-FR"
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                    Case "en-EN"
                        PeriodoLabel.Text = "From: " + Me.DtpData_Inicio.Text + "    To: " + Me.DtpData_Fim.Text
                    Case "pt-PT"
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                End Select

                Dim TipoRelatorio As TextObject = report.FindObject("mmTipo_Relatorio")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        TipoRelatorio.Text = "Relatório Por Cliente"
                    Case "fr-FR"
                        TipoRelatorio.Text = "Relatório Por Cliente"
                    Case "en-EN"
                        TipoRelatorio.Text = "Report by customer"
                    Case "pt-PT"
                        TipoRelatorio.Text = "Relatório Por Cliente"
                End Select

            Case "Por Vendedor", "By Salesman"


                table_ds_Por_Cliente_Dentro_Prazo2 = report.GetDataSource("ADOQuery1")
                table_ds_Por_Cliente_Dentro_Prazo2.SelectCommand = Select_Por_Cliente_Dentro_Prazo2

                Dim PeriodoLabel As TextObject = report.FindObject("mmData")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                    Case "fr-FR"
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                    Case "en-EN"
                        PeriodoLabel.Text = "From: " + Me.DtpData_Inicio.Text + "    To: " + Me.DtpData_Fim.Text
                    Case "pt-PT"
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                End Select

                Dim TipoRelatorio As TextObject = report.FindObject("mmTipo_Relatorio")
                Dim NomeVendedor As String = ""
                ' Cells(1) is the name column, NOME aliased as Nome_Cliente, of the salesman row
                ' selected in the filter grid. It is read only when a current row exists.
                If Me.FiltroDataGridView.CurrentRow IsNot Nothing Then NomeVendedor = Me.FiltroDataGridView.CurrentRow.Cells(1).Value.ToString
                Select Case My.Settings.idioma
                    Case "it-IT"
                        ' The salesman name is left empty when FiltroDataGridView has no current
                        ' row.
                        TipoRelatorio.Text = "Relatório Por Vendedor - " + NomeVendedor
                    Case "fr-FR"
                        TipoRelatorio.Text = "Relatório Por Vendedor - " + NomeVendedor
                    Case "en-EN"
                        TipoRelatorio.Text = "Report by salesman - " + NomeVendedor
                    Case "pt-PT"
                        TipoRelatorio.Text = "Relatório Por Vendedor - " + NomeVendedor
                End Select

            Case "Em Contencioso", "On Litigious"

                Dim table_ds_contencioso As TableDataSource

                table_ds_contencioso = report.GetDataSource("ADOQuery1")
                table_ds_contencioso.SelectCommand = Select_Contencioso

                ' The litigious report also prints the date range from the pickers, even though
                ' this mode hides the filter grid.
                Dim PeriodoLabel As TextObject = report.FindObject("mmData")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                    Case "fr-FR"
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                    Case "en-EN"
                        PeriodoLabel.Text = "From: " + Me.DtpData_Inicio.Text + "    To: " + Me.DtpData_Fim.Text
                    Case "pt-PT"
                        PeriodoLabel.Text = "De: " + Me.DtpData_Inicio.Text + "    Até: " + Me.DtpData_Fim.Text
                End Select

                Dim TipoRelatorio As TextObject = report.FindObject("mmTipo_Relatorio")
                Select Case My.Settings.idioma
                    Case "it-IT"
                        TipoRelatorio.Text = "Documentos em contencioso"
                    Case "fr-FR"
                        TipoRelatorio.Text = "Documentos em contencioso"
                    Case "en-EN"
                        TipoRelatorio.Text = "Documents on litigious"
                    Case "pt-PT"
                        TipoRelatorio.Text = "Documentos em contencioso"
                End Select

        End Select

        ' PreviewSettings is a static FastReport setting, so enabling all preview buttons here
        ' also affects every later preview in the same process.
        FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All
        ' Show opens the report preview using the report object the form keeps. The next print
        ' loads a new template into that same object.
        report.Show()
    End Sub


End Class
