Imports System.Data.SqlClient
''' <summary>
''' Lets the user pick one active customer or supplier from a grid and confirm it with a
''' double-click, which returns OK as the dialog result. The document type code given to the
''' constructor decides, in both the Load handler and the text-changed handler, whether CLIENTES or
''' FORNECEDORES is queried. Load fills the grid with every active row. Each later change of the
''' search text queries again by code, name, NIF or phone, depending on which of four menu items is
''' checked, and the click handlers keep exactly one of them checked. Every query binds the grid to
''' a fresh DataSet and then reapplies the same widths and localized headers by column index.
''' </summary>
Public Class PickCliente

    ''' <summary>
    ''' This is the document type code as a string, set only in the constructor. It is compared with
    ''' string literals, so "01" or " 1" match no case.
    ''' </summary>
    Private TpDoc As String

    ''' <summary>
    ''' The document type is the only input. It decides the table (CLIENTES or FORNECEDORES), the
    ''' window title and which queries the search box runs.
    ''' </summary>
    Public Sub New(ByVal TpDocumento As String)

        ' This call is required by the Windows Form Designer.
        TpDoc = TpDocumento
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' This loads the full active list before anything is typed. The empty-text branch of
    ''' txtPesqCliente_TextChanged runs the same query, so the two must stay in step.
    ''' </summary>
    Private Sub PickCliente_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Widen receives the whole form and runs before the search box is reset and before any
        ' query, so whatever it changes on the form is already in place when the grid is first
        ' filled and its columns are sized.
        ToolStripTextBoxes.Widen(Me)
        ' Clearing a box that already holds text raises TextChanged. Its empty-text branch then
        ' loads the full active list once, and the query below loads it a second time. An already
        ' empty box raises no event, so only the query below runs.
        txtPesqCliente.Clear()
        txtPesqCliente.Focus()

        ' TpDoc is compared as an exact string against two disjoint lists of codes. The customer
        ' list holds 1 to 13, 19, 28, 33, 34 and 45, and the supplier list holds 14 to 18 and 20
        ' to 25. Select Case takes only the first matching branch, so a code added to both lists
        ' would open only the customer branch.
        Select Case TpDoc
            ' These codes open the customer list. The same list is repeated in
            ' txtPesqCliente_TextChanged, and both must stay identical. A code in neither list
            ' leaves the designer title "Escolher Entidade" and an empty grid.
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "28", "33", "34", "45"
                Select My.Settings.idioma
                    ' Languages are matched as exact strings from My.Settings.idioma, and the
                    ' English key is "en-EN". Any other value takes Case Else and shows the
                    ' English title.
                    Case "it-IT"
                        Me.Text = "Scegliere client"
                    Case "fr-FR"
                        Me.Text = "Choisissez client"
                    Case "en-EN"
                        Me.Text = "Choose customer"
                    Case "pt-PT"
                        Me.Text = "Escolher cliente"
                    Case "es-ES"
                        Me.Text = "Elija cliente"
                    Case Else
                        Me.Text = "Choose customer"
                End Select
                ' These four locals are declared outside the Try in this branch and inside it in
                ' the supplier branch. Each one is used only inside its Try, so the placement does
                ' not change what happens.
                Dim strconn As String
                Dim MySqlConn As SqlConnection
                Dim MySqlDataAdapt As SqlDataAdapter
                Dim MyDataSet As DataSet
                ' Everything from reading the connection string to setting the last header runs
                ' inside one Try. A failure at any step skips the rest of the formatting and shows
                ' only the exception text. Unlike the handlers in txtPesqCliente_TextChanged, this
                ' Catch does not unbind the grid, so the grid keeps whatever binding it had before
                ' the failure.
                Try
                    'declara variaveis
                    strconn = My.Settings.BrirobexConnectionString
                    ' The connection is never opened explicitly. SqlDataAdapter.Fill opens a
                    ' closed connection for the fill and closes it again afterwards.
                    MySqlConn = New SqlConnection(strconn)
                    ' This select list fixes the column positions: code, name, NIF. Every
                    ' formatting step uses indexes 0, 1 and 2, so adding or reordering columns
                    ' here shifts which column gets the 80-pixel width, the fill mode and each
                    ' header.
                    MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME_CLIENTE, NIF FROM CLIENTES WHERE ACTIVO = 1 ORDER BY NOME_CLIENTE", MySqlConn)
                    ' A new DataSet per query means the grid never mixes rows from an earlier
                    ' search.
                    MyDataSet = New DataSet
                    'preenche dataset
                    MySqlDataAdapt.Fill(MyDataSet, "CLIENTES")

                    ' Binding a new DataTable makes the grid regenerate its columns from the
                    ' query. Columns 0 to 2 exist only after this line, and their widths and
                    ' headers are lost at every rebind, which is why each query in this form
                    ' repeats the same formatting.
                    CLIENTESDataGridView.DataSource = MyDataSet.Tables("CLIENTES")
                    ' The name column takes whatever the two fixed columns leave. In the default
                    ' 528-pixel client width that is 528 - 80 - 100 = 348 pixels, less the
                    ' vertical scroll bar once the rows outgrow the grid.
                    CLIENTESDataGridView.Columns(0).Width = 80
                    ' There is no Case Else here. For a language not listed, the header keeps the
                    ' name generated from the query, e.g. CODIGO_MANUAL, while the title above
                    ' falls back to English.
                    Select Case My.Settings.idioma
                        Case "it-IT"
                            CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                        Case "fr-FR"
                            CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                        Case "en-EN"
                            CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                        Case "pt-PT"
                            CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                        Case "es-ES"
                            CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                    End Select
                    ' Fill mode makes this column take the width left by the fixed code and NIF
                    ' columns.
                    CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    Select Case My.Settings.idioma
                        Case "it-IT"
                            CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                        Case "fr-FR"
                            CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                        Case "en-EN"
                            CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                        Case "pt-PT"
                            CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                        Case "es-ES"
                            CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                    End Select
                    ' Code and NIF have fixed widths that add up to 180 pixels, and the Fill
                    ' column gets the rest. For example, if the grid were 700 pixels wide, the
                    ' name column would get 700 - 180 = 520 pixels, less the scroll bar when one
                    ' is shown.
                    CLIENTESDataGridView.Columns(2).Width = 100
                    ' NIF is the header in every language.
                    CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                Catch ex As Exception
                    ' Me.Text is set to the localized title before the Try, so the error box
                    ' already has that caption. After a failure the form stays open, and typing in
                    ' the search box runs the query again through txtPesqCliente_TextChanged.
                    MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            ' These codes open the supplier list. The branch follows the customer one, with
            ' FORNECEDORES as the table, NOME as the name column, and supplier captions instead of
            ' customer captions.
            Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                Select My.Settings.idioma
                    Case "it-IT"
                        Me.Text = "Scegliere il fornitore"
                    Case "fr-FR"
                        Me.Text = "Choisissez le fournisseur"
                    Case "en-EN"
                        Me.Text = "Choose supplier"
                    Case "pt-PT"
                        Me.Text = "Escolher fornecedor"
                    Case "es-ES"
                        Me.Text = "Elija proveedor"
                    Case Else
                        Me.Text = "Choose supplier"
                End Select
                ' Here the locals are declared inside the Try. They go out of scope with it, which
                ' makes no difference because the Catch below only uses the exception.
                Try
                    'declara variaveis
                    Dim strconn As String
                    Dim MySqlConn As SqlConnection
                    Dim MySqlDataAdapt As SqlDataAdapter
                    Dim MyDataSet As DataSet
                    ' Customers and suppliers are read through the same connection string setting,
                    ' so the form expects both tables in the one database that this setting points
                    ' to.
                    strconn = My.Settings.BrirobexConnectionString
                    ' Every query in this form builds a new connection and a new adapter from the
                    ' setting. No connection or adapter is kept in a field between loads or
                    ' keystrokes.
                    MySqlConn = New SqlConnection(strconn)
                    ' This has the same shape as the customer query, with NOME in place of
                    ' NOME_CLIENTE. Column positions match, so the index-based formatting below
                    ' fits both tables.
                    MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME, NIF FROM FORNECEDORES WHERE ACTIVO = 1 ORDER BY NOME ", MySqlConn)
                    MyDataSet = New DataSet
                    'preenche dataset
                    MySqlDataAdapt.Fill(MyDataSet, "FORNECEDORES")
                    ' The table name given to Fill only serves to fetch the same table back from
                    ' the DataSet here. It is independent of the database table name.
                    CLIENTESDataGridView.DataSource = MyDataSet.Tables("FORNECEDORES")
                    ' The supplier grid gets the same widths and headers as the customer grid
                    ' because the select list keeps code, name and NIF at positions 0, 1 and 2.
                    ' The name header still reads Name or its translation, not a supplier-specific
                    ' label.
                    CLIENTESDataGridView.Columns(0).Width = 80
                    Select Case My.Settings.idioma
                        Case "it-IT"
                            CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                        Case "fr-FR"
                            CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                        Case "en-EN"
                            CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                        Case "pt-PT"
                            CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                        Case "es-ES"
                            CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                    End Select
                    CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    Select Case My.Settings.idioma
                        Case "it-IT"
                            CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                        Case "fr-FR"
                            CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                        Case "en-EN"
                            CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                        Case "pt-PT"
                            CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                        Case "es-ES"
                            CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                    End Select
                    CLIENTESDataGridView.Columns(2).Width = 100
                    CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                Catch ex As Exception
                    ' As in the customer branch, the message uses the supplier caption and the
                    ' grid keeps the binding it had before the failure.
                    MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' A double-click on cell content raises this event and CellDoubleClick as well. Both set OK
    ''' and close, so the outcome is the same whichever arrives first.
    ''' </summary>
    Private Sub CLIENTESDataGridView_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CLIENTESDataGridView.CellContentDoubleClick
        ' A negative row index means a header was double-clicked, and that must not confirm a
        ' choice. CurrentRow is Nothing when the grid has no rows, for example after a search that
        ' matched nothing. With both checks, an empty grid or a header click returns without
        ' closing the form.
        If e.RowIndex < 0 OrElse CLIENTESDataGridView.CurrentRow Is Nothing Then Exit Sub
        ' The caller of ShowDialog receives this DialogResult. For a modal form, setting it
        ' already ends the dialog, and Close also closes the form if it was shown without
        ' ShowDialog. The selected entity is not returned, so the caller must read the current row
        ' itself.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' A double-click on a cell confirms. The dialog returns only the result code; the chosen
    ''' entity is whichever row is current in CLIENTESDataGridView, which the caller can reach
    ''' through that Friend field.
    ''' </summary>
    Private Sub CLIENTESDataGridView_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles CLIENTESDataGridView.CellDoubleClick
        ' The guard is the same as in the content handler. Header clicks and an empty grid return
        ' early, so neither double-click handler reports OK unless a current row exists.
        If e.RowIndex < 0 OrElse CLIENTESDataGridView.CurrentRow Is Nothing Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every change of the text runs a new query and rebinds the grid. Results are ordered by name
    ''' in every mode, the code search included.
    ''' </summary>
    Private Sub txtPesqCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesqCliente.TextChanged
        ' TpDoc is checked again on every change of the text because the handler keeps no state
        ' between calls. Only the text, the checked menu item and the language setting can differ
        ' from one run to the next.
        Select Case TpDoc
            ' These are the same customer codes as in PickCliente_Load. A code present there but
            ' missing here would show the initial list and then ignore typing.
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "28", "33", "34", "45"
                ' Only a truly empty box reloads the full list. Text made only of spaces goes to
                ' the search branch, where the spaces are matched literally, e.g. "%" & "  " & "%"
                ' in name search.
                If txtPesqCliente.Text = "" Then
                    ' If the reload fails, this Catch unbinds the grid, so the user sees an empty
                    ' list and no rows left over from the previous search. Every Catch in this
                    ' handler does the same, unlike the Catch blocks in PickCliente_Load.
                    Try
                        Dim strconn As String
                        Dim MySqlConn As SqlConnection
                        Dim MySqlDataAdapt As SqlDataAdapter
                        Dim MyDataSet As DataSet
                        strconn = My.Settings.BrirobexConnectionString
                        MySqlConn = New SqlConnection(strconn)
                        ' No parameter is added when the box is empty. Only the ACTIVO filter and
                        ' the ordering by name apply, which returns the same rows as when the form
                        ' opened.
                        MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME_CLIENTE, NIF FROM CLIENTES WHERE ACTIVO = 1 ORDER BY NOME_CLIENTE", MySqlConn)
                        MyDataSet = New DataSet
                        ' Fill runs synchronously on the UI thread inside the event. Each
                        ' character typed waits for its query to finish before the next one is
                        ' handled, so a slow server makes typing lag.
                        MySqlDataAdapt.Fill(MyDataSet, "CLIENTES")
                        CLIENTESDataGridView.DataSource = MyDataSet.Tables("CLIENTES")
                        CLIENTESDataGridView.Columns(0).Width = 80
                        Select Case My.Settings.idioma
                            Case "it-IT"
                                CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                            Case "fr-FR"
                                CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                            Case "en-EN"
                                CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                            Case "pt-PT"
                                CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                            Case "es-ES"
                                CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                        End Select
                        CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                        Select Case My.Settings.idioma
                            Case "it-IT"
                                CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                            Case "fr-FR"
                                CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                            Case "en-EN"
                                CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                            Case "pt-PT"
                                CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                            Case "es-ES"
                                CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                        End Select
                        CLIENTESDataGridView.Columns(2).Width = 100
                        CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                    Catch ex As Exception
                        CLIENTESDataGridView.DataSource = Nothing
                        ' This handler runs on every change of the text. A lasting fault, such as
                        ' a server that cannot be reached, therefore raises one message box for
                        ' each character typed or deleted.
                        MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else
                    ' The four checks are separate Ifs, not ElseIf. The menu click handlers keep
                    ' exactly one mode checked, so one query runs per change.
                    If CódigoToolStripMenuItem1.Checked = True Then
                        'pesquisa pelo CODIGO_MANUAL               
                        Try
                            ' Each mode block declares its own locals inside its own Try. The four
                            ' blocks share no variables, and each one builds its connection,
                            ' adapter and DataSet from scratch.
                            Dim strconn As String
                            Dim MySqlConn As SqlConnection
                            Dim MySqlDataAdapt As SqlDataAdapter
                            Dim MyDataSet As DataSet
                            strconn = My.Settings.BrirobexConnectionString
                            MySqlConn = New SqlConnection(strconn)
                            ' Every query in this form keeps ACTIVO = 1 next to the search filter,
                            ' so an inactive customer is left out even when its code matches the
                            ' typed text exactly.
                            MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME_CLIENTE, NIF FROM CLIENTES WHERE CODIGO_MANUAL LIKE @pesquisa AND ACTIVO = 1 ORDER BY NOME_CLIENTE", MySqlConn)
                            ' Code search matches from the start only. Typing "12" sends "12%",
                            ' which finds 12 and 120 but not 312. Name, NIF and phone searches
                            ' wrap the text as "%12%" and match anywhere in the column.
                            MySqlDataAdapt.SelectCommand.Parameters.AddWithValue("@pesquisa", txtPesqCliente.Text & "%")
                            MyDataSet = New DataSet
                            MySqlDataAdapt.Fill(MyDataSet, "CLIENTES")
                            CLIENTESDataGridView.DataSource = MyDataSet.Tables("CLIENTES")
                            CLIENTESDataGridView.Columns(0).Width = 80
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                            End Select
                            CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                            End Select
                            CLIENTESDataGridView.Columns(2).Width = 100
                            CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                        Catch ex As Exception
                            CLIENTESDataGridView.DataSource = Nothing
                            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                    ' Name is the starting mode, because the designer has this item checked.
                    If NomeToolStripMenuItem1.Checked = True Then
                        'Pesquisa pelo NOME_CLIENTE                
                        Try
                            Dim strconn As String
                            Dim MySqlConn As SqlConnection
                            Dim MySqlDataAdapt As SqlDataAdapter
                            Dim MyDataSet As DataSet
                            strconn = My.Settings.BrirobexConnectionString
                            MySqlConn = New SqlConnection(strconn)
                            ' Name search filters on NOME_CLIENTE, the same column used for the
                            ' ordering. Whether typing silva also finds Silva depends on the
                            ' collation of that column in SQL Server, not on anything done here.
                            MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME_CLIENTE, NIF FROM CLIENTES WHERE NOME_CLIENTE LIKE @pesquisa AND ACTIVO = 1 ORDER BY NOME_CLIENTE", MySqlConn)
                            ' The text goes in as a parameter value, so quotes are compared
                            ' literally. The LIKE pattern is still built from it, though: a typed
                            ' % or _ acts as a wildcard and [ starts a character set.
                            MySqlDataAdapt.SelectCommand.Parameters.AddWithValue("@pesquisa", "%" & txtPesqCliente.Text & "%")
                            MyDataSet = New DataSet
                            MySqlDataAdapt.Fill(MyDataSet, "CLIENTES")
                            CLIENTESDataGridView.DataSource = MyDataSet.Tables("CLIENTES")
                            CLIENTESDataGridView.Columns(0).Width = 80
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                            End Select
                            CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                            End Select
                            CLIENTESDataGridView.Columns(2).Width = 100
                            CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                        Catch ex As Exception
                            CLIENTESDataGridView.DataSource = Nothing
                            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If

                    ' Contribuinte is the NIF mode. The typed text is sent unchanged, so a NIF
                    ' typed with spaces or a country prefix only matches rows that store it the
                    ' same way.
                    If ContribuinteToolStripMenuItem1.Checked = True Then
                        'Pesquisa por NIF
                        Try
                            Dim strconn As String
                            Dim MySqlConn As SqlConnection
                            Dim MySqlDataAdapt As SqlDataAdapter
                            Dim MyDataSet As DataSet
                            strconn = My.Settings.BrirobexConnectionString
                            MySqlConn = New SqlConnection(strconn)
                            MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME_CLIENTE, NIF FROM CLIENTES WHERE NIF LIKE @pesquisa AND ACTIVO = 1 ORDER BY NOME_CLIENTE", MySqlConn)
                            MySqlDataAdapt.SelectCommand.Parameters.AddWithValue("@pesquisa", "%" & txtPesqCliente.Text & "%")
                            MyDataSet = New DataSet
                            MySqlDataAdapt.Fill(MyDataSet, "CLIENTES")
                            CLIENTESDataGridView.DataSource = MyDataSet.Tables("CLIENTES")
                            CLIENTESDataGridView.Columns(0).Width = 80
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                            End Select
                            CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                            End Select
                            CLIENTESDataGridView.Columns(2).Width = 100
                            CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                        Catch ex As Exception
                            CLIENTESDataGridView.DataSource = Nothing
                            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                    ' Phone mode searches TELEFONE_1 only. A row is found only when the text
                    ' appears in that one column, whatever else the row holds.
                    If TelefoneToolStripMenuItem1.Checked = True Then
                        'Pesquisa por Telefone
                        Try
                            Dim strconn As String
                            Dim MySqlConn As SqlConnection
                            Dim MySqlDataAdapt As SqlDataAdapter
                            Dim MyDataSet As DataSet
                            strconn = My.Settings.BrirobexConnectionString
                            MySqlConn = New SqlConnection(strconn)
                            ' TELEFONE_1 is filtered on but not selected, so the grid shows no
                            ' phone number for the rows it matched.
                            MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME_CLIENTE, NIF FROM CLIENTES WHERE TELEFONE_1 LIKE @pesquisa AND ACTIVO = 1 ORDER BY NOME_CLIENTE", MySqlConn)
                            ' The text is wrapped in percent signs, as in the name and NIF modes.
                            ' Typing 912 finds any TELEFONE_1 containing 912. A number stored with
                            ' spaces or dashes does not match typed text that spans them, for
                            ' example 912345 against 912 345.
                            MySqlDataAdapt.SelectCommand.Parameters.AddWithValue("@pesquisa", "%" & txtPesqCliente.Text & "%")
                            MyDataSet = New DataSet
                            MySqlDataAdapt.Fill(MyDataSet, "CLIENTES")
                            CLIENTESDataGridView.DataSource = MyDataSet.Tables("CLIENTES")
                            CLIENTESDataGridView.Columns(0).Width = 80
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                            End Select
                            CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                            End Select
                            CLIENTESDataGridView.Columns(2).Width = 100
                            CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                        Catch ex As Exception
                            CLIENTESDataGridView.DataSource = Nothing
                            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                End If
            ' These are the same supplier codes as in PickCliente_Load. Code 19 belongs to the
            ' customer list, so it appears in neither supplier list.
            Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                ' Supplier search mirrors the customer one: same modes and same patterns, with
                ' FORNECEDORES and NOME in place of CLIENTES and NOME_CLIENTE.
                If txtPesqCliente.Text = "" Then
                    ' The supplier reload has to match the supplier query in PickCliente_Load.
                    ' That way, emptying the box brings back exactly the list shown when the form
                    ' opened for this document type.
                    Try
                        Dim strconn As String
                        Dim MySqlConn As SqlConnection
                        Dim MySqlDataAdapt As SqlDataAdapter
                        Dim MyDataSet As DataSet
                        strconn = My.Settings.BrirobexConnectionString
                        MySqlConn = New SqlConnection(strconn)
                        MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME, NIF FROM FORNECEDORES WHERE ACTIVO = 1 ORDER BY NOME", MySqlConn)
                        MyDataSet = New DataSet
                        MySqlDataAdapt.Fill(MyDataSet, "FORNECEDORES")
                        CLIENTESDataGridView.DataSource = MyDataSet.Tables("FORNECEDORES")
                        CLIENTESDataGridView.Columns(0).Width = 80
                        Select Case My.Settings.idioma
                            Case "it-IT"
                                CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                            Case "fr-FR"
                                CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                            Case "en-EN"
                                CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                            Case "pt-PT"
                                CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                            Case "es-ES"
                                CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                        End Select
                        CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                        Select Case My.Settings.idioma
                            Case "it-IT"
                                CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                            Case "fr-FR"
                                CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                            Case "en-EN"
                                CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                            Case "pt-PT"
                                CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                            Case "es-ES"
                                CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                        End Select
                        CLIENTESDataGridView.Columns(2).Width = 100
                        CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                    Catch ex As Exception
                        CLIENTESDataGridView.DataSource = Nothing
                        MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Else
                    ' Each text change runs its query from scratch against the database, so no
                    ' earlier result is narrowed down. If none of the four menu items were
                    ' checked, a non-empty text would reach no block and the grid would keep its
                    ' previous rows.
                    If CódigoToolStripMenuItem1.Checked = True Then
                        'pesquisa pelo CODIGO_MANUAL               
                        Try
                            Dim strconn As String
                            Dim MySqlConn As SqlConnection
                            Dim MySqlDataAdapt As SqlDataAdapter
                            Dim MyDataSet As DataSet
                            strconn = My.Settings.BrirobexConnectionString
                            MySqlConn = New SqlConnection(strconn)
                            MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME, NIF FROM FORNECEDORES WHERE CODIGO_MANUAL LIKE @pesquisa AND ACTIVO = 1 ORDER BY NOME", MySqlConn)
                            ' This is a prefix match on the supplier code, as for customers.
                            ' Typing "7" sends "7%".
                            MySqlDataAdapt.SelectCommand.Parameters.AddWithValue("@pesquisa", txtPesqCliente.Text & "%")
                            MyDataSet = New DataSet
                            MySqlDataAdapt.Fill(MyDataSet, "FORNECEDORES")
                            CLIENTESDataGridView.DataSource = MyDataSet.Tables("FORNECEDORES")
                            CLIENTESDataGridView.Columns(0).Width = 80
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                            End Select
                            CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                            End Select
                            CLIENTESDataGridView.Columns(2).Width = 100
                            CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                        Catch ex As Exception
                            CLIENTESDataGridView.DataSource = Nothing
                            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                    ' The name column in the supplier table is NOME. This block uses it for both
                    ' the filter and the ordering, while the customer blocks use NOME_CLIENTE.
                    If NomeToolStripMenuItem1.Checked = True Then
                        'Pesquisa pelo NOME                
                        Try
                            Dim strconn As String
                            Dim MySqlConn As SqlConnection
                            Dim MySqlDataAdapt As SqlDataAdapter
                            Dim MyDataSet As DataSet
                            strconn = My.Settings.BrirobexConnectionString
                            MySqlConn = New SqlConnection(strconn)
                            MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME, NIF FROM FORNECEDORES WHERE NOME LIKE @pesquisa AND ACTIVO = 1 ORDER BY NOME", MySqlConn)
                            ' For example, typing abc sends %abc%. Every active supplier whose
                            ' NOME contains abc anywhere is listed, sorted by NOME.
                            MySqlDataAdapt.SelectCommand.Parameters.AddWithValue("@pesquisa", "%" & txtPesqCliente.Text & "%")
                            MyDataSet = New DataSet
                            MySqlDataAdapt.Fill(MyDataSet, "FORNECEDORES")
                            CLIENTESDataGridView.DataSource = MyDataSet.Tables("FORNECEDORES")
                            CLIENTESDataGridView.Columns(0).Width = 80
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                            End Select
                            CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                            End Select
                            CLIENTESDataGridView.Columns(2).Width = 100
                            CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                        Catch ex As Exception
                            CLIENTESDataGridView.DataSource = Nothing
                            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If

                    If ContribuinteToolStripMenuItem1.Checked = True Then
                        'Pesquisa por NIF
                        Try
                            Dim strconn As String
                            Dim MySqlConn As SqlConnection
                            Dim MySqlDataAdapt As SqlDataAdapter
                            Dim MyDataSet As DataSet
                            strconn = My.Settings.BrirobexConnectionString
                            MySqlConn = New SqlConnection(strconn)
                            MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME, NIF FROM FORNECEDORES WHERE NIF LIKE @pesquisa AND ACTIVO = 1 ORDER BY NOME", MySqlConn)
                            ' This is a contains match on NIF. A partial number such as 123 finds
                            ' every supplier whose NIF holds 123 anywhere.
                            MySqlDataAdapt.SelectCommand.Parameters.AddWithValue("@pesquisa", "%" & txtPesqCliente.Text & "%")
                            MyDataSet = New DataSet
                            MySqlDataAdapt.Fill(MyDataSet, "FORNECEDORES")
                            CLIENTESDataGridView.DataSource = MyDataSet.Tables("FORNECEDORES")
                            CLIENTESDataGridView.Columns(0).Width = 80
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                            End Select
                            CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                            End Select
                            CLIENTESDataGridView.Columns(2).Width = 100
                            CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                        Catch ex As Exception
                            CLIENTESDataGridView.DataSource = Nothing
                            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                    ' Supplier phone search also filters on TELEFONE_1 without showing it. Two
                    ' matched suppliers with the same name can be told apart in the grid only by
                    ' their code and NIF.
                    If TelefoneToolStripMenuItem1.Checked = True Then
                        'Pesquisa por Telefone
                        Try
                            Dim strconn As String
                            Dim MySqlConn As SqlConnection
                            Dim MySqlDataAdapt As SqlDataAdapter
                            Dim MyDataSet As DataSet
                            strconn = My.Settings.BrirobexConnectionString
                            MySqlConn = New SqlConnection(strconn)
                            MySqlDataAdapt = New SqlDataAdapter("SELECT CODIGO_MANUAL, NOME, NIF FROM FORNECEDORES WHERE TELEFONE_1 LIKE @pesquisa AND ACTIVO = 1 ORDER BY NOME", MySqlConn)
                            MySqlDataAdapt.SelectCommand.Parameters.AddWithValue("@pesquisa", "%" & txtPesqCliente.Text & "%")
                            MyDataSet = New DataSet
                            MySqlDataAdapt.Fill(MyDataSet, "FORNECEDORES")
                            CLIENTESDataGridView.DataSource = MyDataSet.Tables("FORNECEDORES")
                            CLIENTESDataGridView.Columns(0).Width = 80
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Codice"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Code"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(0).HeaderText = "Código"
                            End Select
                            CLIENTESDataGridView.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                            Select Case My.Settings.idioma
                                Case "it-IT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "fr-FR"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nom"
                                Case "en-EN"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Name"
                                Case "pt-PT"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nome"
                                Case "es-ES"
                                    CLIENTESDataGridView.Columns(1).HeaderText = "Nombre"
                            End Select
                            CLIENTESDataGridView.Columns(2).Width = 100
                            CLIENTESDataGridView.Columns(2).HeaderText = "NIF"
                        Catch ex As Exception
                            CLIENTESDataGridView.DataSource = Nothing
                            ' Each Catch shows only ex.Message. The box states the database or
                            ' network error but does not say which search mode or table was being
                            ' queried.
                            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' With CheckOnClick set, the clicked item toggles itself; these handlers check it again and
    ''' clear the other three. Changing the mode does not rerun the search; the new mode applies
    ''' from the next change of the text.
    ''' </summary>
    Private Sub CódigoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CódigoToolStripMenuItem1.Click
        ' The item is set to True rather than inverted. A repeated click on the mode that is
        ' already active therefore keeps that mode, and the search never ends up with no mode
        ' selected.
        CódigoToolStripMenuItem1.Checked = True
        ' All three other modes must be cleared. If two stayed checked, each text change would run
        ' and bind two queries in turn, and only the later block's result would be left on screen,
        ' for example the phone result when both code and phone are checked.
        NomeToolStripMenuItem1.Checked = False
        ContribuinteToolStripMenuItem1.Checked = False
        TelefoneToolStripMenuItem1.Checked = False
    End Sub

    ''' <summary>
    ''' Choosing Nome makes the next text change filter the name column with a percent-wrapped
    ''' pattern. The column is NOME_CLIENTE for customers and NOME for suppliers.
    ''' </summary>
    Private Sub NomeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NomeToolStripMenuItem1.Click
        NomeToolStripMenuItem1.Checked = True
        CódigoToolStripMenuItem1.Checked = False
        ContribuinteToolStripMenuItem1.Checked = False
        TelefoneToolStripMenuItem1.Checked = False
    End Sub

    ''' <summary>
    ''' Contribuinte maps to the NIF column in both the CLIENTES and FORNECEDORES queries, always as
    ''' a contains match.
    ''' </summary>
    Private Sub ContribuinteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContribuinteToolStripMenuItem1.Click
        ContribuinteToolStripMenuItem1.Checked = True
        NomeToolStripMenuItem1.Checked = False
        CódigoToolStripMenuItem1.Checked = False
        TelefoneToolStripMenuItem1.Checked = False
    End Sub

    ''' <summary>
    ''' Telefone maps to TELEFONE_1 in both tables. Like the other handlers, it clears the remaining
    ''' three items, so only the phone block runs on the next change of the text.
    ''' </summary>
    Private Sub TelefoneToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TelefoneToolStripMenuItem1.Click
        TelefoneToolStripMenuItem1.Checked = True
        NomeToolStripMenuItem1.Checked = False
        ContribuinteToolStripMenuItem1.Checked = False
        CódigoToolStripMenuItem1.Checked = False
    End Sub
End Class
