' Lets the user pick one active product from a grid filled from the PRODUTOS table and closes as a
' dialog with OK when a row is double-clicked. The grid is filled once on load and again after
' every edit of the search box: an empty box reloads the full list, and other text filters by code
' prefix or by description substring, depending on which of the two menu items is checked. Each
' fill builds a new adapter and DataSet, replaces the grid's DataSource, and then sets the column
' width, fill mode and translated header texts again. Window title and headers follow the language
' code in My.Settings.idioma.
Imports System.Data.SqlClient

Public Class PickProduto

    ''' <summary>
    ''' Runs once when the form loads. It sets the title and then loads the unfiltered list with the
    ''' same query and column setup as the empty-text branch of txtPesqProduto_TextChanged.
    ''' </summary>
    Private Sub PickProduto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)
        txtPesqProduto.Clear()
        txtPesqProduto.Focus()

        ' Any language code not listed here gets the English title. The header Select Case blocks
        ' below have no such fallback.
        Select Case My.Settings.idioma
            Case "it-IT"
                Me.Text = "Scegli il prodotto"
            Case "fr-FR"
                Me.Text = "Choisissez le produit"
            Case "en-EN"
                Me.Text = "Choose product"
            Case "pt-PT"
                Me.Text = "Escolher produto"
            Case "es-ES"
                Me.Text = "Elige producto"
            Case Else
                Me.Text = "Choose product"
        End Select

        Try

            Dim cnPesq As String = My.Settings.BrirobexConnectionString
            Dim CONNECT As New SqlClient.SqlConnection(cnPesq)

            ' The UNION ALL query returns two column shapes under the names of the first SELECT,
            ' CODIGO and DESCRICAO. Rows whose code does not start with "AU-" show the code as
            ' stored. "AU-" rows get a "+YxX" suffix built from Med_Y and Med_X, with a missing
            ' measurement shown as 0. For example, code AU-10 with Med_Y 200 and Med_X NULL is
            ' listed as "AU-10+200x0". ORDER BY DESCRICAO sorts the combined result.
            Dim bdDaPesq As New SqlClient.SqlDataAdapter("SELECT DISTINCT CODIGO, DESCRICAO FROM PRODUTOS WHERE ACTIVO = 1 AND Codigo NOT LIKE 'AU-%' UNION ALL SELECT DISTINCT CODIGO + '+' + ISNULL(CAST(Med_Y AS VARCHAR), '0') + 'x' + ISNULL(CAST(Med_X AS VARCHAR), '0'), DESCRICAO FROM PRODUTOS WHERE ACTIVO = 1 AND Codigo LIKE 'AU-%' ORDER BY DESCRICAO", CONNECT)
            Dim dsPesq As New DataSet

            ' Fill opens the closed connection itself for the query and closes it again
            ' afterwards.
            bdDaPesq.Fill(dsPesq, "PRODUTOS")

            ' Binding a new table lets the grid generate columns from it. For this reason the
            ' width and header settings that follow are applied after every fill, not once at
            ' design time.
            PRODUTOSDataGridView.DataSource = dsPesq.Tables("PRODUTOS")
            ' Column 0 is the code column and gets a fixed width. Column 1, the description, takes
            ' the remaining width through the Fill mode set below.
            PRODUTOSDataGridView.Columns(0).Width = 250

            ' With no Case Else, an unlisted language leaves the generated header, which is the
            ' column name CODIGO.
            Select Case My.Settings.idioma
                Case "it-IT"
                    PRODUTOSDataGridView.Columns(0).HeaderText = "Codice"
                Case "fr-FR"
                    PRODUTOSDataGridView.Columns(0).HeaderText = "Code"
                Case "en-EN"
                    PRODUTOSDataGridView.Columns(0).HeaderText = "Code"
                Case "pt-PT"
                    PRODUTOSDataGridView.Columns(0).HeaderText = "Código"
                Case "es-ES"
                    PRODUTOSDataGridView.Columns(0).HeaderText = "Código"
            End Select

            PRODUTOSDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            ' As with column 0, an unlisted language keeps the header DESCRICAO.
            Select Case My.Settings.idioma
                Case "it-IT"
                    PRODUTOSDataGridView.Columns(1).HeaderText = "Descrizione"
                Case "fr-FR"
                    PRODUTOSDataGridView.Columns(1).HeaderText = "La description"
                Case "en-EN"
                    PRODUTOSDataGridView.Columns(1).HeaderText = "Description"
                Case "pt-PT"
                    PRODUTOSDataGridView.Columns(1).HeaderText = "Descrição"
                Case "es-ES"
                    PRODUTOSDataGridView.Columns(1).HeaderText = "Descripción"
            End Select

        Catch ex As Exception
            ' A failed connection or query only shows the message. The grid stays empty on load,
            ' or keeps its previous rows on a later search.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' This handler and CellDoubleClick apply the same check. A click on the header row (RowIndex
    ''' -1) or on the grid's new-row placeholder does not close the form.
    ''' </summary>
    Private Sub PRODUTOSDataGridView_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles PRODUTOSDataGridView.CellContentDoubleClick
        If e.RowIndex < 0 OrElse PRODUTOSDataGridView.Rows(e.RowIndex).IsNewRow Then Exit Sub
        ' Setting DialogResult to OK tells a caller that used ShowDialog that a product was
        ' chosen. The clicked row remains the grid's current row for the caller to read.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub PRODUTOSDataGridView_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles PRODUTOSDataGridView.CellDoubleClick
        If e.RowIndex < 0 OrElse PRODUTOSDataGridView.Rows(e.RowIndex).IsNewRow Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Requeries the database on every change of the search text. Each branch rebuilds the grid the
    ''' same way the Load handler does.
    ''' </summary>
    Private Sub txtPesqProduto_TextChanged(sender As Object, e As EventArgs) Handles txtPesqProduto.TextChanged

        ' An empty box restores the full unfiltered list from the Load handler, whatever search
        ' mode is selected.
        If txtPesqProduto.Text = "" Then

            Try

                Dim cnPesq As String = My.Settings.BrirobexConnectionString
                Dim CONNECT As New SqlClient.SqlConnection(cnPesq)

                Dim bdDaPesq As New SqlClient.SqlDataAdapter("SELECT DISTINCT CODIGO, DESCRICAO FROM PRODUTOS WHERE ACTIVO = 1 AND Codigo NOT LIKE 'AU-%' UNION ALL SELECT DISTINCT CODIGO + '+' + ISNULL(CAST(Med_Y AS VARCHAR), '0') + 'x' + ISNULL(CAST(Med_X AS VARCHAR), '0'), DESCRICAO FROM PRODUTOS WHERE ACTIVO = 1 AND Codigo LIKE 'AU-%' ORDER BY DESCRICAO", CONNECT)
                Dim dsPesq As New DataSet

                bdDaPesq.Fill(dsPesq, "PRODUTOS")

                PRODUTOSDataGridView.DataSource = dsPesq.Tables("PRODUTOS")
                PRODUTOSDataGridView.Columns(0).Width = 250

                Select Case My.Settings.idioma
                    Case "it-IT"
                        PRODUTOSDataGridView.Columns(0).HeaderText = "Codice"
                    Case "fr-FR"
                        PRODUTOSDataGridView.Columns(0).HeaderText = "Code"
                    Case "en-EN"
                        PRODUTOSDataGridView.Columns(0).HeaderText = "Code"
                    Case "pt-PT"
                        PRODUTOSDataGridView.Columns(0).HeaderText = "Código"
                    Case "es-ES"
                        PRODUTOSDataGridView.Columns(0).HeaderText = "Código"
                End Select

                PRODUTOSDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                Select Case My.Settings.idioma
                    Case "it-IT"
                        PRODUTOSDataGridView.Columns(1).HeaderText = "Descrizione"
                    Case "fr-FR"
                        PRODUTOSDataGridView.Columns(1).HeaderText = "La description"
                    Case "en-EN"
                        PRODUTOSDataGridView.Columns(1).HeaderText = "Description"
                    Case "pt-PT"
                        PRODUTOSDataGridView.Columns(1).HeaderText = "Descrição"
                    Case "es-ES"
                        PRODUTOSDataGridView.Columns(1).HeaderText = "Descripción"
                End Select

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        Else

            '
            'codigo
            '
            If CódigoToolStripMenuItem1.Checked = True Then

                ' Code mode matches by prefix.
                Try

                    Dim cnPesq As String = My.Settings.BrirobexConnectionString
                    Dim CONNECT As New SqlClient.SqlConnection(cnPesq)

                    ' In the "AU-" half of the query the filter tests the stored CODIGO, not the
                    ' displayed "+YxX" form. Text that includes the "+" suffix seen in the grid
                    ' therefore matches no "AU-" row.
                    Dim bdDaPesq As New SqlClient.SqlDataAdapter("SELECT DISTINCT CODIGO, DESCRICAO FROM PRODUTOS WHERE CODIGO LIKE @pesq AND ACTIVO = 1 AND Codigo NOT LIKE 'AU-%' UNION ALL SELECT DISTINCT CODIGO + '+' + ISNULL(CAST(Med_Y AS VARCHAR), '0') + 'x' + ISNULL(CAST(Med_X AS VARCHAR), '0'), DESCRICAO FROM PRODUTOS WHERE CODIGO LIKE @pesq AND ACTIVO = 1 AND Codigo LIKE 'AU-%' ORDER BY DESCRICAO", CONNECT)
                    ' The text is passed as a parameter, and a trailing % makes it a prefix match.
                    ' Typing "AB" searches CODIGO LIKE 'AB%'. Any % or _ typed by the user keeps
                    ' its LIKE wildcard meaning.
                    bdDaPesq.SelectCommand.Parameters.AddWithValue("@pesq", txtPesqProduto.Text & "%")
                    Dim dsPesq As New DataSet

                    bdDaPesq.Fill(dsPesq, "PRODUTOS")

                    PRODUTOSDataGridView.DataSource = dsPesq.Tables("PRODUTOS")
                    PRODUTOSDataGridView.Columns(0).Width = 250

                    Select Case My.Settings.idioma
                        Case "it-IT"
                            PRODUTOSDataGridView.Columns(0).HeaderText = "Codice"
                        Case "fr-FR"
                            PRODUTOSDataGridView.Columns(0).HeaderText = "Code"
                        Case "en-EN"
                            PRODUTOSDataGridView.Columns(0).HeaderText = "Code"
                        Case "pt-PT"
                            PRODUTOSDataGridView.Columns(0).HeaderText = "Código"
                        Case "es-ES"
                            PRODUTOSDataGridView.Columns(0).HeaderText = "Código"
                    End Select

                    PRODUTOSDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                    Select Case My.Settings.idioma
                        Case "it-IT"
                            PRODUTOSDataGridView.Columns(1).HeaderText = "Descrizione"
                        Case "fr-FR"
                            PRODUTOSDataGridView.Columns(1).HeaderText = "La description"
                        Case "en-EN"
                            PRODUTOSDataGridView.Columns(1).HeaderText = "Description"
                        Case "pt-PT"
                            PRODUTOSDataGridView.Columns(1).HeaderText = "Descrição"
                        Case "es-ES"
                            PRODUTOSDataGridView.Columns(1).HeaderText = "Descripción"
                    End Select

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End If

            '
            'Descricao
            '
            If DescricaoToolStripMenuItem1.Checked = True Then

                ' Description mode matches anywhere in DESCRICAO. If neither menu item is checked,
                ' no query runs and the grid keeps its previous rows.
                Try

                    Dim cnPesq As String = My.Settings.BrirobexConnectionString
                    Dim CONNECT As New SqlClient.SqlConnection(cnPesq)

                    Dim bdDaPesq As New SqlClient.SqlDataAdapter("SELECT DISTINCT CODIGO, DESCRICAO FROM PRODUTOS WHERE DESCRICAO LIKE @pesq AND ACTIVO = 1 AND Codigo NOT LIKE 'AU-%' UNION ALL SELECT DISTINCT CODIGO + '+' + ISNULL(CAST(Med_Y AS VARCHAR), '0') + 'x' + ISNULL(CAST(Med_X AS VARCHAR), '0'), DESCRICAO FROM PRODUTOS WHERE DESCRICAO LIKE @pesq AND ACTIVO = 1 AND Codigo LIKE 'AU-%' ORDER BY DESCRICAO", CONNECT)
                    ' The % on both sides makes this a substring match. Typing "tubo" searches
                    ' DESCRICAO LIKE '%tubo%', so matching depends on the column's collation for
                    ' case.
                    bdDaPesq.SelectCommand.Parameters.AddWithValue("@pesq", "%" & txtPesqProduto.Text & "%")
                    Dim dsPesq As New DataSet

                    bdDaPesq.Fill(dsPesq, "PRODUTOS")

                    PRODUTOSDataGridView.DataSource = dsPesq.Tables("PRODUTOS")
                    PRODUTOSDataGridView.Columns(0).Width = 250

                    Select Case My.Settings.idioma
                        Case "it-IT"
                            PRODUTOSDataGridView.Columns(0).HeaderText = "Codice"
                        Case "fr-FR"
                            PRODUTOSDataGridView.Columns(0).HeaderText = "Code"
                        Case "en-EN"
                            PRODUTOSDataGridView.Columns(0).HeaderText = "Code"
                        Case "pt-PT"
                            PRODUTOSDataGridView.Columns(0).HeaderText = "Código"
                        Case "es-ES"
                            PRODUTOSDataGridView.Columns(0).HeaderText = "Código"
                    End Select

                    PRODUTOSDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                    Select Case My.Settings.idioma
                        Case "it-IT"
                            PRODUTOSDataGridView.Columns(1).HeaderText = "Descrizione"
                        Case "fr-FR"
                            PRODUTOSDataGridView.Columns(1).HeaderText = "La description"
                        Case "en-EN"
                            PRODUTOSDataGridView.Columns(1).HeaderText = "Description"
                        Case "pt-PT"
                            PRODUTOSDataGridView.Columns(1).HeaderText = "Descrição"
                        Case "es-ES"
                            PRODUTOSDataGridView.Columns(1).HeaderText = "Descripción"
                    End Select

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End If

        End If
    End Sub

    ''' <summary>
    ''' CheckOnClick has already toggled the clicked item, so it is checked again and the other one
    ''' is cleared, which keeps the two search modes exclusive with one always active.
    ''' </summary>
    Private Sub CódigoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CódigoToolStripMenuItem1.Click
        ' Changing the mode does not requery. The new mode applies from the next edit of the
        ' search text.
        CódigoToolStripMenuItem1.Checked = True
        DescricaoToolStripMenuItem1.Checked = False
    End Sub

    ''' <summary>
    ''' Mirror of the code-mode handler. It forces description mode on and code mode off, so the
    ''' next search filters by DESCRICAO.
    ''' </summary>
    Private Sub DescricaoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DescricaoToolStripMenuItem1.Click
        DescricaoToolStripMenuItem1.Checked = True
        CódigoToolStripMenuItem1.Checked = False
    End Sub
End Class
