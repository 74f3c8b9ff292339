Imports DevComponents.DotNetBar

Public Class ContaCorrente_Clientes
    ''' <summary>
    ''' Currency symbol appended to the totals' number format. It is read once on load, so
    ''' Verifica_Conta can build every total string from it.
    ''' </summary>
    Dim SimbMoeda As String = String.Empty
    Private Sub ContaCorrente_Clientes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Logs the user name, the date and time, and the form caption when the form closes. It
        ' then refreshes the main form.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHAR")
        'Update do Mensagens Recentes.
        Principal.Refresh()

    End Sub
    Private Sub ContaCorrente_Clientes_Load(sender As Object, e As EventArgs) Handles Me.Load
        ToolStripTextBoxes.Widen(Me)
        BoundControls.Track(Me)
        Principal.Refresh()
        ' The symbol is read before the client list is filled, so any statement shown afterwards
        ' already has it for its totals.
        SimbMoeda = Get_Simbolo_Moeda()

        Me.CLIENTESTableAdapter.Fill(Me.BrirobexDataset.CLIENTES)

    End Sub
    ''' <summary>
    ''' Double-clicking a cell's content routes to the same handler as double-clicking the cell.
    ''' Verifica_Conta rebuilds the statement from scratch on every call, so running it more than
    ''' once gives the same view.
    ''' </summary>
    Private Sub CLIENTESDataGridView_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles CLIENTESDataGridView.CellContentDoubleClick
        Verifica_Conta()
    End Sub
    Private Sub CLIENTESDataGridView_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles CLIENTESDataGridView.CellDoubleClick
        Verifica_Conta()
    End Sub
    ''' <summary>
    ''' Loads the selected client's movements into DGConta and recomputes the Saldo column as a
    ''' running balance. It also fills TextBox1 with total credits, TextBox3 with total debits and
    ''' TextBox2 with their difference. Panel1 is hidden here and shown again by the cancel button.
    ''' </summary>
    Private Sub Verifica_Conta()
        ' With no client row selected, nothing changes and the panel stays as it was.
        If CLIENTESDataGridView.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Panel1.Visible = False

        ' Connection String. 
        Dim connectionString As String = My.Settings.BrirobexConnectionString

        ' Connect to SQL
        ' Ad sql data apdapter definir o comando de selecção e o connection string.
        Dim BrirobexBDConnection As New SqlClient.SqlConnection(connectionString)
        ' The ORDER BY matters because the running balance below is built row by row in this
        ' order: by date, then by description.
        Dim CLIENTESAdapter As New SqlClient.SqlDataAdapter("Select Descricao, Codigo, DataEmissao,Credito, Debito,Saldo from ContaCorrente_Cliente where Cod_Cliente = @CodCli order by DataEmissao, Descricao", BrirobexBDConnection)
        ' The client code comes from the CodCli column of the selected row and is passed as a
        ' parameter.
        CLIENTESAdapter.SelectCommand.Parameters.AddWithValue("@CodCli", CLIENTESDataGridView.CurrentRow.Cells("CodCli").Value.ToString)

        ' Dataset e preenche - o com o adapter. (objecto de estrutura temporária no pc - Vai buscar ao sql para aqui).
        ' Fill - Método de adicionar uma tabela ao dataset.

        Dim CLIENTESds As New DataSet
        ' Fill opens the still-closed connection itself and closes it again when it finishes.
        CLIENTESAdapter.Fill(CLIENTESds, "ContaCorrente_Cliente")

        DGConta.DataSource = CLIENTESds.Tables("ContaCorrente_Cliente")

        ' Columns are renamed by position, so the names depend on the column order of the SELECT
        ' above. Every later step addresses the columns by these names.
        DGConta.Columns(0).Name = "Descricao"
        DGConta.Columns(1).Name = "Codigo"
        DGConta.Columns(2).Name = "DataEmissao"
        DGConta.Columns(3).Name = "Credito"
        DGConta.Columns(4).Name = "Debito"
        DGConta.Columns(5).Name = "Saldo"

        'Define o TamanhoColuna

        DGConta.Columns("Descricao").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGConta.Columns("Codigo").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DGConta.Columns("DataEmissao").Width = 80
        DGConta.Columns("Credito").Width = 100
        DGConta.Columns("Debito").Width = 100
        DGConta.Columns("Saldo").Width = 100

        'Mudar o alinhamento das colunas
        DGConta.Columns("Credito").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGConta.Columns("Debito").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGConta.Columns("Saldo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        'Reset Valores
        TextBox1.Text = "0"
        TextBox3.Text = "0"
        TextBox2.Text = "0"

        'Calcula Valores do Créditos, Debitos e Saldo.

        If DGConta.RowCount = 0 Then
            ' Val only reads a point as the decimal mark, so commas are swapped first; Val("12,5")
            ' alone would give 12. With the "#" placeholders, 0 formats as ".00" followed by the
            ' symbol.
            TextBox1.Text = (Val(TextBox1.Text.Replace(",", "."))).ToString("##,##,###.00 " & SimbMoeda)
            TextBox2.Text = (Val(TextBox2.Text.Replace(",", "."))).ToString("##,##,###.00 " & SimbMoeda)
            TextBox3.Text = (Val(TextBox3.Text.Replace(",", "."))).ToString("##,##,###.00 " & SimbMoeda)

        Else

            'Coloca o 1º dos total para não dar erro nos restantes
            btnImprimir.Enabled = True

            'Formata a primeira linha
            DGConta.Rows(0).Cells("Saldo").Value = Math.Round((DGConta.Rows(0).Cells("Credito").Value - DGConta.Rows(0).Cells("Debito").Value), 2, MidpointRounding.AwayFromZero)

            ' Both totals are seeded with row 0's amounts because the loop skips that row.
            TextBox1.Text = Math.Round(DGConta.Rows(0).Cells("Credito").Value, 2, MidpointRounding.AwayFromZero)
            TextBox3.Text = Math.Round(DGConta.Rows(0).Cells("Debito").Value, 2, MidpointRounding.AwayFromZero)

            'Define o estilo da letra em Bold
            Dim fonteNormal As Font = New Font(DGConta.Font, FontStyle.Bold)
            ' InicioDoc is how many rows back the last row with a real balance sits. It is 1 when
            ' that row is the previous one.
            Dim InicioDoc As Integer = 1


            'Corre Linhas, para formatar o Subtotal.
            For i As Integer = 1 To (DGConta.RowCount - 1)
                ' A row with no credit and no debit gets Saldo 0, and InicioDoc grows so the next
                ' movement adds onto the last real balance instead of that 0. Row 0 credit 50
                ' gives Saldo 50. Row 1 with 0/0 gives Saldo 0 and InicioDoc 2. Row 2 with debit
                ' 20 gives -20 + Rows(0).Saldo = 30, and InicioDoc goes back to 1.
                If DGConta.Rows(i).Cells("Credito").Value = 0 And DGConta.Rows(i).Cells("Debito").Value = 0 Then
                    DGConta.Rows(i).Cells("Saldo").Value = 0
                    InicioDoc += 1
                Else
                    DGConta.Rows(i).Cells("Saldo").Value = Math.Round(((DGConta.Rows(i).Cells("Credito").Value - DGConta.Rows(i).Cells("Debito").Value) + DGConta.Rows(i - InicioDoc).Cells("Saldo").Value), 2, MidpointRounding.AwayFromZero)
                    InicioDoc = 1

                    'Coloca a Negreto da descrição para marcar um doc novo
                    If DGConta.Rows(i).Cells("Debito").Value > 0 Then
                        DGConta.Rows(i).Cells("Debito").Style.Font = fonteNormal
                    End If
                    If DGConta.Rows(i).Cells("Credito").Value > 0 Then

                        DGConta.Rows(i).Cells("Credito").Style.Font = fonteNormal

                    End If


                End If
                ' The rounded sum is stored as text in the current culture and may come back with
                ' a comma decimal. It is turned into a point again before Val reads it on the next
                ' pass: "12,5" becomes "12.5", then 12.5.
                TextBox1.Text = Math.Round((Val(TextBox1.Text.Replace(",", ".")) + DGConta.Rows(i).Cells("Credito").Value), 2, MidpointRounding.AwayFromZero)
                TextBox3.Text = Math.Round((Val(TextBox3.Text.Replace(",", ".")) + DGConta.Rows(i).Cells("Debito").Value), 2, MidpointRounding.AwayFromZero)

                ' TextBox2 follows the running difference on each pass. It is set again once the
                ' loop ends.
                TextBox2.Text = (Val(TextBox1.Text.Replace(",", "."))) - (Val(TextBox3.Text.Replace(",", ".")))

            Next
            ' The final balance relies on both totals' texts being converted implicitly to numbers
            ' before they are subtracted.
            TextBox2.Text = TextBox1.Text - TextBox3.Text

            'Formata as caixas de Texto
            TextBox1.Text = (Val(TextBox1.Text.Replace(",", "."))).ToString("##,##,###.00 " & SimbMoeda)
            TextBox2.Text = (Val(TextBox2.Text.Replace(",", "."))).ToString("##,##,###.00 " & SimbMoeda)
            TextBox3.Text = (Val(TextBox3.Text.Replace(",", "."))).ToString("##,##,###.00 " & SimbMoeda)

            DGConta.Columns(3).HeaderText = "Debito"
            DGConta.Columns(4).HeaderText = "Credito"
            ' The grid's "C2" format uses the current culture's currency symbol, not SimbMoeda.
            ' "d" shows a short date.
            DGConta.Columns("DataEmissao").DefaultCellStyle.Format = "d"
            DGConta.Columns("Credito").DefaultCellStyle.Format = "C2"
            DGConta.Columns("Debito").DefaultCellStyle.Format = "C2"
            DGConta.Columns("Saldo").DefaultCellStyle.Format = "C2"
            DGConta.Columns("Saldo").DefaultCellStyle.Font = fonteNormal


        End If
    End Sub
    ''' <summary>
    ''' Cancel brings back the client panel and disables printing. It also deletes this user's rows
    ''' from the temporary print table.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Panel1.Visible = True
        btnImprimir.Enabled = False
        Apaga_Linhas(Principal.lblUser.Text)
    End Sub
    ''' <summary>
    ''' An empty search reloads every client. Otherwise the text is wrapped as a LIKE pattern, so
    ''' "12" becomes "%12%". If the code search fails, clearing the box fires this handler again
    ''' with empty text, which reloads the full list. The name search has no such Try.
    ''' </summary>
    Private Sub ToolStripTextBox1_TextChanged(sender As Object, e As EventArgs) Handles ToolStripTextBox1.TextChanged
        If ToolStripTextBox1.Text = "" Then
            CLIENTESTableAdapter.Fill(Me.BrirobexDataset.CLIENTES)
        Else
            If CódigoToolStripMenuItem.Checked = True Then
                Try

                    Me.CLIENTESTableAdapter.FillByCodigoMan(Me.BrirobexDataset.CLIENTES, "%" & ToolStripTextBox1.Text & "%")
                Catch
                    ToolStripTextBox1.Clear()
                    ToolStripTextBox1.Focus()
                End Try
            End If
            If NomeToolStripMenuItem.Checked = True Then
                Me.CLIENTESTableAdapter.FillByNome(Me.BrirobexDataset.CLIENTES, "%" & ToolStripTextBox1.Text & "%")
            End If
        End If
    End Sub
    ''' <summary>
    ''' The two menu items act as a single choice. Only the checked one's filter runs in the search
    ''' handler.
    ''' </summary>
    Private Sub NomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NomeToolStripMenuItem.Click
        NomeToolStripMenuItem.Checked = True
        CódigoToolStripMenuItem.Checked = False
    End Sub
    Private Sub CódigoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CódigoToolStripMenuItem.Click
        CódigoToolStripMenuItem.Checked = True
        NomeToolStripMenuItem.Checked = False
    End Sub
    ''' <summary>
    ''' Printing copies every grid row into CCORRENTE_CLI_TEMP under the current user's name. It
    ''' then loads the report file and points its query at those rows. Finally it fills in the
    ''' client's code and name and shows the preview.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click

        If DGConta.RowCount = 0 Then
            Exit Sub
        Else
            'Criar ID do PC
            Dim id As String
            ' The user label text is the key that separates each user's rows in the temporary
            ' table.
            id = Principal.lblUser.Text

            'Apaga todos os dados já inseridos para o utilizador que quer imprimir
            Apaga_Linhas(id)

            'Corre as linhas da Datagrid
            For i As Integer = 0 To (DGConta.RowCount - 1)
                ' A date is written day-first as dd-MM-yyyy with the invariant culture, the order
                ' that CONVERT style 105 in Inserir_Linhas expects. A value that is not a Date is
                ' passed on as text. Each row is inserted over its own connection.
                Inserir_Linhas(DGConta.Rows(i).Cells("Descricao").Value.ToString, DGConta.Rows(i).Cells("Codigo").Value.ToString, If(TypeOf DGConta.Rows(i).Cells("DataEmissao").Value Is Date, CDate(DGConta.Rows(i).Cells("DataEmissao").Value).ToString("dd-MM-yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture), DGConta.Rows(i).Cells("DataEmissao").Value.ToString), DGConta.Rows(i).Cells("Credito").Value.ToString, DGConta.Rows(i).Cells("Debito").Value.ToString, DGConta.Rows(i).Cells("Saldo").Value.ToString, id)
            Next


            Dim Report As New FastReport.Report

            Try
                'Carrega o o ficheiro 
                Report.Load(My.Settings.Reports.ToString & "\CCorrente_Cliente.frx")
                Report.Dictionary.Connections(0).ConnectionString = My.Settings.BrirobexConnectionString

            Catch

                ' The warning text depends on the idioma setting; a value not listed here shows no
                ' message. Either way the report is disposed and printing stops, leaving the
                ' copied rows in the table.
                Select Case My.Settings.idioma
                    Case Is = "it-IT"
                        MessageBoxEx.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "fr-FR"
                        MessageBoxEx.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "en-EN"
                        MessageBoxEx.Show("Report file not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "pt-PT"
                        MessageBoxEx.Show("Ficheiro de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "es-ES"
                        MessageBoxEx.Show("Archivo no encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Select


                Report.Dispose()
                Exit Sub

            End Try


            Try

                'Insere os Querys
                Dim query As FastReport.Data.TableDataSource = CType(Report.GetDataSource("ADOQuery1"), FastReport.Data.TableDataSource)
                ' The report's own query is replaced, so it reads only the temporary rows. The
                ' parameter's default is the same label text used when the rows were inserted,
                ' which limits the report to this user's rows.
                query.SelectCommand = "Select Descricao, Codigo, DataEmissao,Credito,Debito,Saldo from CCorrente_Cli_Temp where Utilizador = @Utilizador"
                Dim userParam As New FastReport.Data.CommandParameter()
                userParam.Name = "Utilizador"
                userParam.DataType = CInt(SqlDbType.NVarChar)
                userParam.DefaultValue = If(Principal.lblUser.Text, String.Empty)
                query.Parameters.Add(userParam)

                ' Ligar às Caixas de texto
                Dim txtCodCli As FastReport.TextObject
                Dim nomcli As FastReport.TextObject

                ' If the report lacks an object named CodCli or NomCli, FindObject gives Nothing
                ' and setting Text throws. The Catch below then shows the fields warning.
                txtCodCli = CType(Report.FindObject("CodCli"), FastReport.TextObject)
                txtCodCli.Text = Codigo_ManualTextBox.Text

                nomcli = CType(Report.FindObject("NomCli"), FastReport.TextObject)
                nomcli.Text = Nome_ClienteTextBox.Text

            Catch

                Select Case My.Settings.idioma
                    Case Is = "it-IT"
                        MessageBoxEx.Show("Campos de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "fr-FR"
                        MessageBoxEx.Show("Campos de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "en-EN"
                        MessageBoxEx.Show("Report filds not found!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "pt-PT"
                        MessageBoxEx.Show("Campos de relatório não encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case Is = "es-ES"
                        MessageBoxEx.Show("Campos de archivo no encontrado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Select


                Report.Dispose()
                Exit Sub

            End Try

            ' Mostrar o relatório
            FastReport.Utils.Config.PreviewSettings.Buttons = FastReport.PreviewButtons.All
            Report.Show()
            Report.Dispose()

        End If
    End Sub
    ''' <summary>
    ''' Deletes the given user's rows from the temporary print table. A Nothing user becomes an
    ''' empty string. Any failure is shown as a warning and not rethrown, so callers carry on.
    ''' </summary>
    Private Sub Apaga_Linhas(ByVal Utilizador As String)

        Dim rowsAffected As Integer = 0

        ' Connection String.
        Dim connectionString As String = My.Settings.BrirobexConnectionString

        ' Connect to SQL
        Dim BrirobexBDConnection As SqlClient.SqlConnection = Nothing

        Try

            BrirobexBDConnection = New SqlClient.SqlConnection(connectionString)

            ' Make Command Object for non-query.
            Dim sqlInsert As New SqlClient.SqlCommand

            With sqlInsert
                .CommandType = CommandType.Text

                ' Give your Command your Delete Query
                .CommandText = "DELETE FROM CCORRENTE_CLI_TEMP WHERE UTILIZADOR = @Utilizador"
                .Parameters.AddWithValue("@Utilizador", If(Utilizador, String.Empty))

                .Connection = BrirobexBDConnection
            End With

            ' Open Connection.
            BrirobexBDConnection.Open()

            ' Execute query.
            rowsAffected = sqlInsert.ExecuteNonQuery()

        Catch ex As Exception
            MessageBoxEx.Show("Erro ao apagar linhas antigas!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally

            ' Close connection.
            BrirobexBDConnection.Close()

        End Try

    End Sub
    ''' <summary>
    ''' Inserts one statement row for a user, opening and closing its own connection for each call.
    ''' Failures show a warning and the caller's loop goes on with the next row.
    ''' </summary>
    Private Sub Inserir_Linhas(ByVal Descricao As String, ByVal Codigo As String, ByVal DataEmissao As String, ByVal Credito As String, ByVal Debito As String, ByVal Saldo As String, ByVal Utilizador As String)

        Dim rowsAffected As Integer = 0

        ' Connection String.
        Dim connectionString As String = My.Settings.BrirobexConnectionString

        ' Connect to SQL
        Dim BrirobexBDConnection As SqlClient.SqlConnection = Nothing

        Try

            BrirobexBDConnection = New SqlClient.SqlConnection(connectionString)

            ' Make Command Object for non-query.
            Dim sqlInsert As New SqlClient.SqlCommand

            With sqlInsert
                .CommandType = CommandType.Text

                ' Give your Command your Insert Query

                .CommandText = "INSERT INTO CCORRENTE_CLI_TEMP (Descricao, Codigo, DataEmissao, Credito, Debito, Saldo, Utilizador) " & _
                    "VALUES (@Descricao, @Codigo, CONVERT(smalldatetime, @DataEmissao, 105), @Credito, @Debito, @Saldo, @Utilizador)"
                .Parameters.AddWithValue("@Descricao", If(Descricao, String.Empty))
                .Parameters.AddWithValue("@Codigo", If(Codigo, String.Empty))
                .Parameters.AddWithValue("@DataEmissao", If(DataEmissao, String.Empty))
                ' The amounts arrive as culture-formatted text. Commas become points so the
                ' server's conversion reads "12,50" as 12.50. Unlike the other values, these three
                ' strings are used without a Nothing check.
                .Parameters.AddWithValue("@Credito", Credito.Replace(",", "."))
                .Parameters.AddWithValue("@Debito", Debito.Replace(",", "."))
                .Parameters.AddWithValue("@Saldo", Saldo.Replace(",", "."))
                .Parameters.AddWithValue("@Utilizador", If(Utilizador, String.Empty))

                .Connection = BrirobexBDConnection
            End With

            ' Open Connection.
            BrirobexBDConnection.Open()

            ' Execute query.
            rowsAffected = sqlInsert.ExecuteNonQuery()

        Catch ex As Exception
            MessageBoxEx.Show("Erro ao inserir linha da conta corrente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Finally

            ' Close connection.
            BrirobexBDConnection.Close()

        End Try

    End Sub
End Class
