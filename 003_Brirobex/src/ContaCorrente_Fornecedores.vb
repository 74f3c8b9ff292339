' Shows a supplier's current account: a searchable supplier list, a ledger of one supplier's
' movements with recomputed running balances and totals, and a printed report. Double-clicking a
' supplier runs Verifica_Conta, which loads that supplier's rows from ContaCorrente_Fornecedor
' into DGConta and overwrites each Saldo cell in the grid. Printing copies the grid rows as text
' into CCORRENTE_FOR_TEMP, tagged with the logged-in user name, and a FastReport template reads
' them back filtered by that same name. Both Cancel and each print first delete that user's
' temporary rows, so a print never mixes in rows from an earlier one.
Imports FastReport

Public Class ContaCorrente_Fornecedores
    ''' <summary>
    ''' Currency symbol read once at load; it is appended to the three total boxes, while the grid's
    ''' money columns use the culture's own symbol through the "C2" format.
    ''' </summary>
    Dim SimbMoeda As String = String.Empty

    Private Sub ContaCorrente_Fornecedores_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writes one log line with user, date, time and the form title, marked as a close.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        Principal.Refresh()
    End Sub


    Private Sub ContaCorrente_Fornecedores_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)
        BoundControls.Track(Me)
        Principal.Refresh()
        ' Must run before any account is shown, because Verifica_Conta formats the totals with
        ' this symbol.
        SimbMoeda = Get_Simbolo_Moeda()
        Me.FORNECEDORESTableAdapter.Fill(Me.BrirobexDataset.FORNECEDORES)

    End Sub


    Private Sub CLIENTESDataGridView_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CLIENTESDataGridView.CellContentDoubleClick
        Verifica_Conta()
    End Sub

    Private Sub CLIENTESDataGridView_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CLIENTESDataGridView.CellDoubleClick
        Verifica_Conta()

    End Sub

    ''' <summary>
    ''' Builds the ledger of the selected supplier and the three totals: TextBox1 holds credits,
    ''' TextBox3 debits and TextBox2 their difference. The running balance is computed here rather
    ''' than taken from the database, and the print handler sends these computed Saldo values to the
    ''' report.
    ''' </summary>
    Private Sub Verifica_Conta()
        If Me.CLIENTESDataGridView.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Me.Panel1.Visible = False

        Dim contar As Integer
        Dim conn As String


        '**************************** COLOCAR A CONTA CORRENTE ****************************
        '**********************************************************************************

        conn = My.Settings.BrirobexConnectionString
        Dim cn As New SqlClient.SqlConnection(conn)
        Dim da As New SqlClient.SqlDataAdapter("Select Descricao, Codigo, DataEmissao,Credito,Debito,Saldo from ContaCorrente_Fornecedor where Cod_Fornecedor = @Cod_Fornecedor order by DataEmissao, Descricao", cn)
        ' The supplier key comes from the CodFor cell of the current row and is passed as a string
        ' parameter.
        da.SelectCommand.Parameters.AddWithValue("@Cod_Fornecedor", Me.CLIENTESDataGridView.CurrentRow.Cells("CodFor").Value.ToString)
        Dim ds As New DataSet()
        da.Fill(ds, "ContaCorrente_Fornecedor")
        Me.DGConta.DataSource = ds.Tables("ContaCorrente_Fornecedor")
        ' Columns are renamed by position, so this order must match the column order of the SELECT
        ' above; every later lookup uses these names.
        Me.DGConta.Columns.Item(0).Name = "Descricao"
        Me.DGConta.Columns.Item(1).Name = "Codigo"
        Me.DGConta.Columns.Item(2).Name = "DataEmissao"
        Me.DGConta.Columns.Item(3).Name = "Credito"
        Me.DGConta.Columns.Item(4).Name = "Debito"
        Me.DGConta.Columns.Item(5).Name = "Saldo"

        Me.DGConta.Columns.Item("Descricao").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.DGConta.Columns.Item("Codigo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Me.DGConta.Columns.Item("DataEmissao").Width = 80
        Me.DGConta.Columns.Item("Credito").Width = 100
        Me.DGConta.Columns.Item("Debito").Width = 100
        Me.DGConta.Columns.Item("Saldo").Width = 100


        Me.DGConta.Columns.Item("Credito").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DGConta.Columns.Item("Debito").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Me.DGConta.Columns.Item("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Totals are reset before the empty check, so an account with no rows shows zeros.
        Me.TextBox1.Text = "0"
        Me.TextBox3.Text = "0"
        Me.TextBox2.Text = "0"

        '************************************************************************************************
        '**************************** Fim da parte da Conta Corrente ************************************
        '************************************************************************************************

        '*************************** Verificar se o resultado de DGConta é vazio ***********************
        If DGConta.RowCount = 0 Then
            ' With no rows the method stops here and leaves the print button as it was; the print
            ' handler repeats the empty check itself.
            Exit Sub
        End If

        Me.btnImprimir.Enabled = True
        '************************************************************************************************
        '*************************** Tratamento de Controle para iniciar o Saldo ************************
        '************************************************************************************************
        Me.DGConta.Rows.Item(0).Cells("Saldo").Value = Math.Round(Me.DGConta.Rows.Item(0).Cells("Credito").Value - Me.DGConta.Rows.Item(0).Cells("Debito").Value, 2, MidpointRounding.AwayFromZero)
        Me.TextBox1.Text = Math.Round(Me.DGConta.Rows.Item(0).Cells("Credito").Value, 2, MidpointRounding.AwayFromZero)
        Me.TextBox3.Text = Math.Round(Me.DGConta.Rows.Item(0).Cells("Debito").Value, 2, MidpointRounding.AwayFromZero)

        'Criar a fonte a Bold para ser usada no DGConta abaixo para Debitos e Créditos
        Dim fontTahomaBold As Font = New Font(Me.DGConta.Font, FontStyle.Bold)
        ' contar is the distance back to the last row that had a movement. It starts at 1 so that
        ' row 1 links to row 0.
        contar = 1

        ' Rows with both amounts at zero get Saldo 0 and lengthen the jump; the next row with a
        ' movement adds its net amount to the balance of the row contar steps back. Example: row 0
        ' credit 100 gives 100, row 1 with 0 and 0 gives 0 and contar 2, row 2 with debit 30 gives
        ' -30 plus row 0's 100, that is 70.
        For i As Integer = 1 To Me.DGConta.RowCount - 1
            'Contar a variação do valor em Contar. Quando o débito e Crédito forem os dois = Vazio ou Zero
            ' Contar aumenta 1 por cada linha. Quando existir um valor em Crédito ou Débito então Contar = 1
            If Me.DGConta.Rows.Item(i).Cells("Credito").Value = 0 And Me.DGConta.Rows.Item(i).Cells("Debito").Value = 0 Then
                Me.DGConta.Rows(i).Cells("Saldo").Value = 0
                contar = contar + 1
            Else
                Me.DGConta.Rows(i).Cells("Saldo").Value = Math.Round((Me.DGConta.Rows(i).Cells("Credito").Value - Me.DGConta.Rows(i).Cells("Debito").Value + Me.DGConta.Rows.Item(i - contar).Cells("Saldo").Value), 2, MidpointRounding.AwayFromZero)
                contar = 1
                'Alterar a Fonte se existir valor em Débito ou Crédito
                If Me.DGConta.Rows.Item(i).Cells("Debito").Value > 0 Then
                    Me.DGConta.Rows.Item(i).Cells("Debito").Style.Font = fontTahomaBold
                End If
                If Me.DGConta.Rows.Item(i).Cells("Credito").Value > 0 Then
                    Me.DGConta.Rows.Item(i).Cells("Credito").Style.Font = fontTahomaBold
                End If
            End If
            ' Totals are carried through the text boxes. The rounded number is written in the
            ' current culture, so commas are turned into dots before Val, which reads only a dot
            ' as the decimal separator.
            Me.TextBox1.Text = Math.Round((Val(Me.TextBox1.Text.Replace(",", ".")) + (Me.DGConta.Rows(i).Cells("Credito").Value)), 2, MidpointRounding.AwayFromZero)
            Me.TextBox3.Text = Math.Round((Val(Me.TextBox3.Text.Replace(",", ".")) + (Me.DGConta.Rows(i).Cells("Debito").Value)), 2, MidpointRounding.AwayFromZero)
        Next
        ' The balance total is the credit total minus the debit total, row 0 included.
        Me.TextBox2.Text = CStr(Val(Me.TextBox1.Text.Replace(",", ".")) - Val(Me.TextBox3.Text.Replace(",", ".")))

        ' Each extra comma in the integer part only turns on digit grouping. ".00" forces two
        ' decimals, and the symbol is appended after a space. With "#" placeholders an amount
        ' under one shows no leading digit.
        Me.TextBox1.Text = (Val(Me.TextBox1.Text.Replace(",", "."))).ToString("##,##,###.00 " & SimbMoeda)
        Me.TextBox2.Text = (Val(Me.TextBox2.Text.Replace(",", "."))).ToString("##,##,###.00 " & SimbMoeda)
        Me.TextBox3.Text = (Val(Me.TextBox3.Text.Replace(",", "."))).ToString("##,##,###.00 " & SimbMoeda)

        ' Formatação dos campos da conta corrente
        Me.DGConta.Columns.Item("DataEmissao").DefaultCellStyle.Format = "d"
        Me.DGConta.Columns.Item("Credito").DefaultCellStyle.Format = "C2"
        Me.DGConta.Columns.Item("Debito").DefaultCellStyle.Format = "C2"
        Me.DGConta.Columns.Item("Saldo").DefaultCellStyle.Format = "C2"
        Me.DGConta.Columns.Item("Saldo").DefaultCellStyle.Font = fontTahomaBold
    End Sub

   
    ''' <summary>
    ''' Returns to the supplier list, disables printing and clears this user's temporary report
    ''' rows.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Panel1.Visible = True
        btnImprimir.Enabled = False
        Apaga_Linhas(Principal.lblUser.Text)
    End Sub

    ''' <summary>
    ''' An empty box first reloads the full list, then the checked filter still runs with the
    ''' pattern "%%". The text is wrapped in % on both sides for a contains-style match.
    ''' </summary>
    Private Sub ToolStripTextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripTextBox1.TextChanged
        If Me.ToolStripTextBox1.Text = "" Then
            Me.FORNECEDORESTableAdapter.Fill(Me.BrirobexDataset.FORNECEDORES)
        End If
        If Me.CódigoToolStripMenuItem.Checked Then
            Try
                Me.FORNECEDORESTableAdapter.FillByCodigoMan(Me.BrirobexDataset.FORNECEDORES, "%" & Me.ToolStripTextBox1.Text & "%")
            Catch
                Me.ToolStripTextBox1.Clear()
                Me.ToolStripTextBox1.Focus()
            End Try
        End If
        If Me.NomeToolStripMenuItem.Checked Then
            Me.FORNECEDORESTableAdapter.FillByNomeForn(Me.BrirobexDataset.FORNECEDORES, "%" & Me.ToolStripTextBox1.Text & "%")
        End If

    End Sub

    ''' <summary>
    ''' Nome and Código act as a pair of options: checking one unchecks the other, and the search
    ''' handler reads them.
    ''' </summary>
    Private Sub NomeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NomeToolStripMenuItem.Click
        Me.NomeToolStripMenuItem.Checked = True
        Me.CódigoToolStripMenuItem.Checked = False
    End Sub

    Private Sub CódigoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CódigoToolStripMenuItem.Click
        Me.CódigoToolStripMenuItem.Checked = True
        Me.NomeToolStripMenuItem.Checked = False
    End Sub

    Private Sub btnImprimir_Click(sender As System.Object, e As System.EventArgs) Handles btnImprimir.Click
        ' Verificar se o DGConta está vazio
        If DGConta.RowCount = 0 Then
            ' Se estiver vazio
            Exit Sub
        End If
        ' The old rows go first because the report selects every row for this user name; without
        ' the delete, earlier prints would be repeated.
        Apaga_Linhas(Principal.lblUser.Text)
        ' Se não estiver vazio
        ' Em vez de alterar o Resumo diário então imprimir apenas o que está em DGConta
        For i As Integer = 0 To Me.DGConta.RowCount - 1
            ' Each value goes over as text; the date is written day-first and the amounts in the
            ' current culture. The insert expects the amounts with a comma or a dot as decimal separator.
            Inserir_Linhas(Me.DGConta.Rows(i).Cells("Descricao").Value.ToString, Me.DGConta.Rows(i).Cells("Codigo").Value.ToString, If(TypeOf Me.DGConta.Rows(i).Cells("DataEmissao").Value Is Date, CDate(Me.DGConta.Rows(i).Cells("DataEmissao").Value).ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture), Me.DGConta.Rows(i).Cells("DataEmissao").Value.ToString), Me.DGConta.Rows(i).Cells("Credito").Value.ToString, Me.DGConta.Rows(i).Cells("Debito").Value.ToString, Me.DGConta.Rows(i).Cells("Saldo").Value.ToString, Principal.lblUser.Text)
        Next

      
        '************************************************************************************************
        '***************************** BLOCO RELATORIO **************************************************
        '************************************************************************************************
        Dim report As New Report
        Try
            ' The template is loaded from the configured reports folder, and its first connection
            ' is pointed at the application's database so it reads the same server the rows were
            ' written to.
            Report.Load(My.Settings.Reports.ToString & "\CCorrente_Fornecedor.frx")
            Report.Dictionary.Connections(0).ConnectionString = My.Settings.BrirobexConnectionString
        Catch
            ' The message depends on the configured language; a value not listed shows nothing,
            ' but the report is still disposed and printing stops.
            Select Case My.Settings.idioma
                Case "it-IT"
                    DevComponents.DotNetBar.MessageBoxEx.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "fr-FR"
                    DevComponents.DotNetBar.MessageBoxEx.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Case "en-EN"
                    DevComponents.DotNetBar.MessageBoxEx.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Case "pt-PT"
                    DevComponents.DotNetBar.MessageBoxEx.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Case "es-ES"
                    DevComponents.DotNetBar.MessageBoxEx.Show("Archivo no encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End Select
            report.Dispose()
            Exit Sub
        End Try

        ' The report's query is replaced so that it reads only the temporary rows of this user,
        ' and the supplier code and name on the form are written into two text objects of the
        ' template. Any failure in this setup ends in the warning below.
        Try
            Dim s As FastReport.Data.TableDataSource = Report.GetDataSource("ADOQuery1")
            s.SelectCommand = "Select Descricao, Codigo, DataEmissao,Credito,Debito,Saldo from CCorrente_For_Temp where Utilizador = @Utilizador"
            Dim pUtilizador As New FastReport.Data.CommandParameter()
            pUtilizador.Name = "Utilizador"
            ' DataType takes the provider's type enum value as an integer, here
            ' SqlDbType.NVarChar.
            pUtilizador.DataType = CInt(SqlDbType.NVarChar)
            pUtilizador.Value = Principal.lblUser.Text
            s.Parameters.Add(pUtilizador)
            Dim Cod As FastReport.TextObject = Report.FindObject("CodFor")
            Cod.Text = Me.Codigo_ManualTextBox.Text
            Dim Nom As FastReport.TextObject = Report.FindObject("NomFor")
            Nom.Text = Me.Nome_ClienteTextBox.Text
        Catch
            Select Case My.Settings.idioma
                Case "it-IT"
                    DevComponents.DotNetBar.MessageBoxEx.Show("Campos de relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Case "fr-FR"
                    DevComponents.DotNetBar.MessageBoxEx.Show("Campos de relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Case "en-EN"
                    DevComponents.DotNetBar.MessageBoxEx.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Case "pt-PT"
                    DevComponents.DotNetBar.MessageBoxEx.Show("Campos de relatório não encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Case "es-ES"
                    DevComponents.DotNetBar.MessageBoxEx.Show("Campos de archivo no encontrados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End Select
            report.Dispose()
            Exit Sub
        End Try

        ' This preview setting is global in FastReport, so it also applies to any later preview in
        ' the process.
        FastReport.Utils.Config.PreviewSettings.Buttons = (PreviewButtons.Print Or PreviewButtons.Open Or PreviewButtons.Save Or PreviewButtons.Email Or PreviewButtons.Find Or PreviewButtons.Outline Or PreviewButtons.PageSetup Or PreviewButtons.Edit Or PreviewButtons.Watermark Or PreviewButtons.Navigator Or PreviewButtons.Close Or PreviewButtons.Design Or PreviewButtons.Zoom)
        Report.Show()
        Report.Dispose()
    End Sub

    ''' <summary>
    ''' Deletes every temporary report row tagged with the given user name. An error shows a warning
    ''' and does not stop the caller, so printing goes on after a failed delete.
    ''' </summary>
    Private Sub Apaga_Linhas(ByVal Utilizador As String)
        Dim Linhas_Eliminadas As Integer = 0
        Dim Conta_Corrente_F_T As SqlClient.SqlCommand
        Dim BrirobexConn As SqlClient.SqlConnection = Nothing
        Dim conString As String = My.Settings.BrirobexConnectionString

        Try
            BrirobexConn = New SqlClient.SqlConnection(conString)
            Conta_Corrente_F_T = New SqlClient.SqlCommand

            With Conta_Corrente_F_T
                .CommandType = CommandType.Text
                .CommandText = "DELETE FROM CCORRENTE_FOR_TEMP WHERE UTILIZADOR = @Utilizador"
                .Parameters.AddWithValue("@Utilizador", Utilizador)
                .Connection = BrirobexConn
            End With

            BrirobexConn.Open()
            Linhas_Eliminadas = Conta_Corrente_F_T.ExecuteNonQuery
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show("Erro ao apagar linhas antigas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            BrirobexConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Inserts one ledger row into the temporary table, with every value arriving as text.
    ''' </summary>
    Private Sub Inserir_Linhas(ByVal Descricao As String, ByVal Codigo As String, ByVal DataEmissao As String, ByVal Credito As String, ByVal Debito As String, ByVal Saldo As String, ByVal Utilizador As String)
        Dim Linha_Inserida As Integer = 0
        Dim Contra_Corrente_F_T As SqlClient.SqlCommand
        Dim BrirobexConn As SqlClient.SqlConnection = Nothing
        Dim conString As String = My.Settings.BrirobexConnectionString

        Try
            BrirobexConn = New SqlClient.SqlConnection(conString)
            Contra_Corrente_F_T = New SqlClient.SqlCommand

            With Contra_Corrente_F_T
                .CommandType = CommandType.Text
                ' CONVERT style 105 reads the date as dd-mm-yyyy, which is the day-first form the
                ' print handler produces.
                .CommandText = "INSERT INTO CCORRENTE_FOR_TEMP (Descricao, Codigo, DataEmissao, Credito, Debito, Saldo, Utilizador) VALUES (@Descricao, @Codigo, CONVERT(smalldatetime, @DataEmissao, 105), @Credito, @Debito, @Saldo, @Utilizador)"
                .Parameters.AddWithValue("@Descricao", Descricao)
                .Parameters.AddWithValue("@Codigo", Codigo)
                .Parameters.AddWithValue("@DataEmissao", DataEmissao)
                ' Commas become dots so that the server can convert the text amounts to numbers;
                ' 12,50 is sent as 12.50.
                .Parameters.AddWithValue("@Credito", Credito.Replace(",", "."))
                .Parameters.AddWithValue("@Debito", Debito.Replace(",", "."))
                .Parameters.AddWithValue("@Saldo", Saldo.Replace(",", "."))
                .Parameters.AddWithValue("@Utilizador", Utilizador)
                .Connection = BrirobexConn
            End With

            BrirobexConn.Open()
            Linha_Inserida = Contra_Corrente_F_T.ExecuteNonQuery
        Catch ex As Exception
            DevComponents.DotNetBar.MessageBoxEx.Show("Erro ao inserir linha da conta corrente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally
            BrirobexConn.Close()
        End Try
    End Sub
End Class
