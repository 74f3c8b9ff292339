' Shows stock movement lines in a filterable grid, loaded from SQL Server by one SELECT that
' LoadStockHeader builds from the current filter fields. Load builds the date pickers, the menu
' and the grid columns while _modelContext is still Nothing, so change handlers that fire during
' setup do nothing. Shown then opens the context, fills the filter combos and runs the first
' query. Each later change (the max-rows or type combo, either date picker, or a grid filter cell)
' updates the shared _stockFilter* fields and calls LoadStockHeader with all of them. The result
' is bound to the grid, or an error message is shown when it returns Nothing. The style handlers
' colour and embolden cells by fixed column positions, so they depend on the column order set in
' LoadControlStruct.
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports System.Data.SqlClient

Public Class FrmStock
    Inherits Form

    ''' <summary>
    ''' Database access for every query: created at the end of Load, opened in Shown, and closed and
    ''' set to Nothing in Closed.
    ''' </summary>
    Private _modelContext As Model.ModelContext
    Private _tipoDocumento As Model.TiposDocumentosTable = Nothing

    ''' <summary>
    ''' Item lists for the max-rows and type combos, filled by LoadData(True) and copied into the
    ''' combos by LoadControlData; ClearData(True) resets them to Nothing.
    ''' </summary>
    Private _maxRowsFilter As String() = Nothing
    Private _typesFilter As String() = Nothing

    ''' <summary>
    ''' Last query result, bound as the grid's DataSource; Nothing after a failed query or a
    ''' ClearData call.
    ''' </summary>
    Private _stockHeaderDataTable As DataTable = Nothing
    Private _stockHeader As Model.StockHeaderTable = Nothing
    Private _stockBody As Dictionary(Of String, Model.StockBodyTable) = Nothing

    ''' <summary>
    ''' Current filter values shared by every reload path. Each handler updates only its own fields
    ''' and then passes all of them to LoadStockHeader, so a filter set in one control stays in
    ''' effect while another changes. Nothing means that filter is not applied.
    ''' </summary>
    Private _stockFilterMaxRows As Integer? = Nothing
    ''' <summary>
    ''' First day of the month three months back. DateSerial rolls month numbers below 1 into the
    ''' previous year, so in month 2 the value -1 becomes month 11 of the year before.
    ''' </summary>
    Private _stockFilterDateBegin As Date? = DateSerial(Year(Now()), Month(Now()) - 3, 1)
    ''' <summary>
    ''' First day of the next month; in month 12 the value 13 rolls over to month 1 of the following
    ''' year. LoadStockHeader extends the end bound to 23:59:59, so this day is included.
    ''' </summary>
    Private _stockFilterDateEnd As Date? = DateSerial(Year(Now()), Month(Now()) + 1, 1)
    ''' <summary>
    ''' Holds the type combo's SelectedIndex as text, for example "3"; LoadStockHeader maps it to a
    ''' StockTypeID condition.
    ''' </summary>
    Private _stockFilterType As String = Nothing
    Private _stockFilterSource As String = Nothing
    Private _stockFilterProductCode As String = Nothing
    Private _stockFilterHeight As Integer? = Nothing
    Private _stockFilterWidth As Integer? = Nothing

    ''' <summary>
    ''' Declared WithEvents, so their ValueChanged handlers are attached by the Handles clauses as
    ''' well as by the AddHandler calls in FrmStock_Load.
    ''' </summary>
    Private WithEvents _dtpDateBegin As New DateTimePicker
    Private WithEvents _dtpDateEnd As New DateTimePicker

    ''' <summary>
    ''' Builds the two date pickers and hosts them in MnuStock, creates the grid columns, resets the
    ''' data, and hides the grid and menu until Shown has loaded data. _modelContext is created
    ''' last, so any ValueChanged or filter handler triggered during this setup sees Nothing and
    ''' skips the query.
    ''' </summary>
    Private Sub FrmStock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim thtDateBegin As New ToolStripControlHost(_dtpDateBegin)
        Dim thtDateEnd As New ToolStripControlHost(_dtpDateEnd)

        _dtpDateBegin.Width = 100
        _dtpDateBegin.Format = DateTimePickerFormat.Custom
        _dtpDateBegin.CustomFormat = "yyyy-MM-dd"
        ' Setting Value outside the 2000 to 2050 range throws, so the default filter dates must
        ' stay within it.
        _dtpDateBegin.MinDate = New Date(2000, 1, 1, 0, 0, 0)
        _dtpDateBegin.MaxDate = New Date(2050, 12, 31, 23, 59, 59)
        ' The Handles clause already listens at this point, but the handler does nothing because
        ' _modelContext is still Nothing.
        _dtpDateBegin.Value = _stockFilterDateBegin.Value
        AddHandler _dtpDateBegin.ValueChanged, AddressOf _dtpDateBegin_ValueChanged

        _dtpDateEnd.Width = 100
        _dtpDateEnd.Format = DateTimePickerFormat.Custom
        _dtpDateEnd.CustomFormat = "yyyy-MM-dd"
        _dtpDateEnd.MinDate = New Date(2000, 1, 1, 0, 0, 0)
        _dtpDateEnd.MaxDate = New Date(2050, 12, 31, 23, 59, 59)
        _dtpDateEnd.Value = _stockFilterDateEnd.Value
        AddHandler _dtpDateEnd.ValueChanged, AddressOf _dtpDateEnd_ValueChanged

        ' Layout is suspended while both hosts are appended after the strip's existing items.
        MnuStock.SuspendLayout()
        MnuStock.Items.Add(thtDateBegin)
        MnuStock.Items.Add(thtDateEnd)
        MnuStock.ResumeLayout()

        LoadFormStruct(True)
        ClearFormData(True)

        ' While the grid is hidden, CmbStockHeaderFilter_SelectedIndexChanged ignores combo
        ' changes, so filling the combos in Shown does not run queries.
        SgcStockHeader.Visible = False
        MnuStock.Visible = False

        _modelContext = New Model.ModelContext(My.Settings.BrirobexConnectionString)
    End Sub

    ''' <summary>
    ''' If Open fails, logs, warns and closes the form. Otherwise it fills the filter controls
    ''' through LoadFormData(True), reveals the grid and menu, and runs the first grid query through
    ''' TxtStockFilter_TextChanged.
    ''' </summary>
    Private Sub FrmStock_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not _modelContext.Open Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO - " & "Erro ao aceder a base de dados!")
            BrirobexComponents.MessageBox.Show("Erro ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
        Else
            ' Fills only the combos and pickers; the grid is filled by the
            ' TxtStockFilter_TextChanged call below, after the grid becomes visible.
            LoadFormData(True)

            SgcStockHeader.Visible = True
            MnuStock.Visible = True
        End If

        ' Written on both branches, including after Me.Close on a failed open.
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - INICIO")

        ' Called directly with no sender. It checks _modelContext itself, so it skips the query
        ' once the context has been released.
        TxtStockFilter_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub FrmStock_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - FECHO")
    End Sub

    ''' <summary>
    ''' Releases the context and sets it to Nothing. Every query path tests _modelContext first, so
    ''' handlers that fire after this point do nothing.
    ''' </summary>
    Private Sub FrmStock_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        _modelContext.Close()
        _modelContext = Nothing

        ClearFormData(True)
    End Sub

    ''' <summary>
    ''' Only writes a log line with the button's name.
    ''' </summary>
    Private Sub BtnToolbarCancel_Click(sender As Object, e As EventArgs) Handles BtnToolbarCancel.Click
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Click: " & Me.BtnToolbarCancel.Name)
    End Sub

    ''' <summary>
    ''' Only writes a log line with the label's name.
    ''' </summary>
    Private Sub LblStockFind_DoubleClick(sender As Object, e As EventArgs) Handles LblStockFind.DoubleClick
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "DClick: " & Me.LblStockFind.Name)
    End Sub

    ''' <summary>
    ''' Reloads the grid with the stored filter fields without reading any control. A Nothing table
    ''' means LoadStockHeader failed and has already logged the context's exception, so only the
    ''' user message is added here.
    ''' </summary>
    Private Sub TxtStockFilter_TextChanged(sender As Object, e As EventArgs)
        If Not IsNothing(_modelContext) Then
            _stockHeaderDataTable = LoadStockHeader(_stockFilterMaxRows, _stockFilterDateBegin, _stockFilterDateEnd, _stockFilterType, _stockFilterSource, _stockFilterProductCode, _stockFilterHeight, _stockFilterWidth)
            If IsNothing(_stockHeaderDataTable) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao ler stocks!")
                BrirobexComponents.MessageBox.Show("Erro ao ler stocks!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                LoadControlData(SgcStockHeader)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles max-rows text edits and selection, and type selection. It rereads all four toolbar
    ''' inputs, so whichever one changed, the query reflects every toolbar control. It is skipped
    ''' while the grid is hidden, which covers the combo filling done during Shown.
    ''' </summary>
    Private Sub CmbStockHeaderFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbStockMaxRowsFilter.TextChanged, CmbStockMaxRowsFilter.SelectedIndexChanged, CmbStockTypeFilter.SelectedIndexChanged
        If SgcStockHeader.Visible Then
            ' Non-numeric text gives 0, which LoadStockHeader treats as no TOP limit. For numeric
            ' text only the part before the first '.' and then ',' is converted, so "5000.7" gives
            ' 5000.
            _stockFilterMaxRows = If(IsNumeric(CmbStockMaxRowsFilter.Text), CInt(CmbStockMaxRowsFilter.Text.Split(".")(0).Split(",")(0)), 0)
            ' The Integer index is stored as String by implicit conversion. Index -1 (nothing
            ' selected) becomes "-1", which matches no type case and adds no type condition.
            _stockFilterType = CmbStockTypeFilter.SelectedIndex
            _stockFilterDateBegin = _dtpDateBegin.Value
            _stockFilterDateEnd = _dtpDateEnd.Value

            _stockHeaderDataTable = LoadStockHeader(_stockFilterMaxRows, _stockFilterDateBegin, _stockFilterDateEnd, _stockFilterType, _stockFilterSource, _stockFilterProductCode, _stockFilterHeight, _stockFilterWidth)
            If IsNothing(_stockHeaderDataTable) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao ler stocks!")
                BrirobexComponents.MessageBox.Show("Erro ao ler stocks!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                LoadControlData(SgcStockHeader)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Indexes follow the order in LoadControlStruct: 10, 11 and 12 are ProductCode, Height and
    ''' Width, and 19 is Stock, so those cells are drawn bold. Adding or reordering columns shifts
    ''' these positions.
    ''' </summary>
    Private Sub SgcStockHeader_GetCellStyle(sender As Object, e As GridGetCellStyleEventArgs) Handles SgcStockHeader.GetCellStyle
        If {10, 11, 12}.Contains(e.GridCell.ColumnIndex) Then
            e.Style.Font = New Font(e.Style.Font, FontStyle.Bold)
        ElseIf e.GridCell.ColumnIndex = 19 Then
            e.Style.Font = New Font(e.Style.Font, FontStyle.Bold)
        End If
    End Sub

    ''' <summary>
    ''' Colours the whole row by cell 6, the StockTypeID column. Codes in none of the lists,
    ''' including the '=' variants used by the type filter, get the white background and black text.
    ''' </summary>
    Private Sub SgcStockHeader_GetRowCellStyle(sender As Object, e As GridGetRowCellStyleEventArgs) Handles SgcStockHeader.GetRowCellStyle
        ' Only the Default style type is changed, so the other style types keep the grid's own
        ' colours.
        If e.StyleType = StyleType.Default Then
            Dim row As GridRow = CType(e.GridRow, GridRow)
            If Not IsNothing(row) Then
                If row.GetCell(6).Value = "C-PC-VEN" Then
                    e.Style.Background.Color1 = Color.FromArgb(255, 238, 204)
                    e.Style.TextColor = Color.FromArgb(230, 172, 0)
                ElseIf {"L-PL.DES", "L~PL-NCD", "L~CL.DVD"}.Contains(row.GetCell(6).Value) Then
                    e.Style.Background.Color1 = Color.FromArgb(255, 230, 255)
                    e.Style.TextColor = Color.Violet
                ElseIf {"E-FA.COM", "E-PA.APR", "E~PA.NCA", "E~CA.DVA"}.Contains(row.GetCell(6).Value) Then
                    e.Style.Background.Color1 = Color.FromArgb(153, 255, 153)
                    e.Style.TextColor = Color.DarkGreen
                ElseIf {"S-AP.TRA", "S-AF.DEV"}.Contains(row.GetCell(6).Value) Then
                    e.Style.Background.Color1 = Color.FromArgb(255, 153, 153)
                    e.Style.TextColor = Color.DarkRed
                Else
                    e.Style.Background.Color1 = Color.FromArgb(255, 255, 255)
                    e.Style.TextColor = Color.Black
                End If
            End If
        End If
    End Sub

#Region "Load Form Struct"

    ''' <summary>
    ''' Acts only when init is True. It is called once from FrmStock_Load, so the grid columns are
    ''' added once per form instance.
    ''' </summary>
    Private Sub LoadFormStruct(Optional init As Boolean = False)
        If init Then
            LoadControlStruct(CmbStockMaxRowsFilter)
            LoadControlStruct(CmbStockTypeFilter)
            LoadControlStruct(_dtpDateBegin)
            LoadControlStruct(_dtpDateEnd)

            LoadControlStruct(SgcStockHeader)
        End If
    End Sub

    ''' <summary>
    ''' Only the grid case does any work; the combo and picker cases are empty. control is typed
    ''' Object, so control.Name is resolved at run time.
    ''' </summary>
    Private Sub LoadControlStruct(ByVal control As Object, Optional parameters As Dictionary(Of String, Object) = Nothing)
        Dim gridColumn As GridColumn = Nothing

        If TypeOf control Is DataGridView Then
            If CType(control, DataGridView).ColumnCount > 0 Then
                CType(control, DataGridView).Columns.Clear()
            End If
        End If

        Select Case control.Name
            Case CmbStockMaxRowsFilter.Name,
                 CmbStockTypeFilter.Name,
                 _dtpDateBegin.Name,
                 _dtpDateEnd.Name

            Case SgcStockHeader.Name
                gridColumn = New GridColumn("ID")
                gridColumn.DataPropertyName = "ID"
                gridColumn.HeaderText = "ID"
                gridColumn.Name = "ID"
                gridColumn.Width = 30
                gridColumn.Visible = False
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("Type")
                gridColumn.DataPropertyName = "Type"
                gridColumn.HeaderText = "T"
                gridColumn.Name = "Type"
                gridColumn.Width = 30
                gridColumn.Visible = False
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleCenter
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("Stock0")
                gridColumn.DataPropertyName = "Stock0"
                gridColumn.HeaderText = "Stock0"
                gridColumn.Name = "Stock0"
                gridColumn.Width = 30
                gridColumn.Visible = False
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("StockBodyStock0")
                gridColumn.DataPropertyName = "StockBodyStock0"
                gridColumn.HeaderText = "StockBodyStock0"
                gridColumn.Name = "StockBodyStock0"
                gridColumn.Width = 30
                gridColumn.Visible = False
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("StockBodyStock")
                gridColumn.DataPropertyName = "StockBodyStock"
                gridColumn.HeaderText = "StockBodyStock"
                gridColumn.Name = "StockBodyStock"
                gridColumn.Width = 30
                gridColumn.Visible = False
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("StockDate")
                gridColumn.DataPropertyName = "StockDate"
                gridColumn.HeaderText = "Data"
                gridColumn.Name = "StockDate"
                gridColumn.Width = 100
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleLeft
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                ' Filtering is turned off on this column and on every visible column after
                ' ProductCode's group. It stays on only for the hidden columns and for Source,
                ' ProductCode, Height and Width, whose filter text FilterEditValueChanged turns
                ' into query parameters.
                gridColumn.EnableFiltering = Tbool.[False]
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("StockTypeID")
                gridColumn.DataPropertyName = "StockTypeID"
                gridColumn.HeaderText = "Tipo"
                gridColumn.Name = "StockTypeID"
                gridColumn.Width = 75
                gridColumn.Visible = False
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleLeft
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("Code")
                gridColumn.DataPropertyName = "Code"
                gridColumn.HeaderText = "Código"
                gridColumn.Name = "Code"
                gridColumn.Width = 75
                gridColumn.Visible = False
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleLeft
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("Source")
                gridColumn.DataPropertyName = "Source"
                gridColumn.HeaderText = "Documento"
                gridColumn.Name = "Source"
                gridColumn.Width = 175
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleLeft
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("Line")
                gridColumn.DataPropertyName = "Line"
                gridColumn.HeaderText = "L"
                gridColumn.Name = "Line"
                gridColumn.Width = 35
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                gridColumn.EnableFiltering = Tbool.[False]
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("ProductCode")
                gridColumn.DataPropertyName = "ProductCode"
                gridColumn.HeaderText = "Produto"
                gridColumn.Name = "ProductCode"
                gridColumn.Width = 125
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleLeft
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("Height")
                gridColumn.DataPropertyName = "Height"
                gridColumn.HeaderText = "Altura"
                gridColumn.Name = "Height"
                gridColumn.Width = 50
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("Width")
                gridColumn.DataPropertyName = "Width"
                gridColumn.HeaderText = "Largura"
                gridColumn.Name = "Width"
                gridColumn.Width = 50
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("MeasurementUnitCode")
                gridColumn.DataPropertyName = "MeasurementUnitCode"
                gridColumn.HeaderText = "MC"
                gridColumn.Name = "MeasurementUnitCode"
                gridColumn.Width = 35
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleCenter
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                gridColumn.EnableFiltering = Tbool.[False]
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("Produced")
                gridColumn.DataPropertyName = "Produced"
                gridColumn.HeaderText = "Produzido"
                gridColumn.Name = "Produced"
                gridColumn.Width = 65
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                gridColumn.EnableFiltering = Tbool.[False]
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("Garbage")
                gridColumn.DataPropertyName = "Garbage"
                gridColumn.HeaderText = "Lixo"
                gridColumn.Name = "Garbage"
                gridColumn.Width = 65
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                ' This thick right border, with the left border on StockOut, StockBodyStock1 and
                ' Comments and the right border on StockIn and Stock, splits the quantities into
                ' blocks: Produced/Garbage, StockOut/StockIn, StockBodyStock1/Stock, and Comments.
                gridColumn.CellStyles.Default.BorderThickness.Right = 5
                gridColumn.EnableFiltering = Tbool.[False]
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("StockOut")
                gridColumn.DataPropertyName = "StockOut"
                gridColumn.HeaderText = "Saída"
                gridColumn.Name = "StockOut"
                gridColumn.Width = 65
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                gridColumn.CellStyles.Default.BorderThickness.Left = 5
                gridColumn.EnableFiltering = Tbool.[False]
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("StockIn")
                gridColumn.DataPropertyName = "StockIn"
                gridColumn.HeaderText = "Entrada"
                gridColumn.Name = "StockIn"
                gridColumn.Width = 65
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                gridColumn.CellStyles.Default.BorderThickness.Right = 5
                gridColumn.EnableFiltering = Tbool.[False]
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("StockBodyStock1")
                gridColumn.DataPropertyName = "StockBodyStock1"
                gridColumn.HeaderText = "Acumulado"
                gridColumn.Name = "StockBodyStock1"
                gridColumn.Width = 80
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                gridColumn.CellStyles.Default.BorderThickness.Left = 5
                gridColumn.EnableFiltering = Tbool.[False]
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                gridColumn = New GridColumn("Stock")
                gridColumn.DataPropertyName = "Stock"
                gridColumn.HeaderText = "Stock"
                gridColumn.Name = "Stock"
                gridColumn.Width = 80
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleRight
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                gridColumn.CellStyles.Default.BorderThickness.Right = 5
                gridColumn.EnableFiltering = Tbool.[False]
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

                ' Width 30 is only a starting value; AllCells sizing widens the column to fit its
                ' longest comment.
                gridColumn = New GridColumn("Comments")
                gridColumn.DataPropertyName = "Comments"
                gridColumn.HeaderText = "Obs"
                gridColumn.Name = "Comments"
                gridColumn.Width = 30
                gridColumn.AutoSizeMode = ColumnAutoSizeMode.AllCells
                gridColumn.Visible = True
                gridColumn.CellStyles.Default.Alignment = Alignment.MiddleCenter
                gridColumn.CellStyles.Default.Padding.Left = 5
                gridColumn.CellStyles.Default.Padding.Right = 5
                gridColumn.CellStyles.Default.BorderThickness.Left = 5
                gridColumn.EnableFiltering = Tbool.[False]
                SgcStockHeader.PrimaryGrid.Columns.Add(gridColumn)

        End Select
    End Sub

#End Region

#Region "Load Form Data"

    ''' <summary>
    ''' With init, also empties both combos and resets the pickers to the default dates that
    ''' ClearData has just restored. In every case the rows of a bound DataTable are cleared, and
    ''' the Try blocks swallow the cast error when DataSource is not a DataTable.
    ''' </summary>
    Private Sub ClearFormData(Optional init As Boolean = False)
        ClearData(init)

        If init Then
            CmbStockMaxRowsFilter.Items.Clear()
            CmbStockTypeFilter.Items.Clear()

            ' Setting the pickers raises their ValueChanged handlers, but the filter dates already
            ' equal these values, so the handlers skip the reload.
            _dtpDateBegin.Value = _stockFilterDateBegin.Value
            _dtpDateEnd.Value = _stockFilterDateEnd.Value

            If Not IsNothing(SgcStockHeader.PrimaryGrid.DataSource) Then
                Try
                    CType(SgcStockHeader.PrimaryGrid.DataSource, DataTable).Rows.Clear()
                Catch
                End Try
            End If
        End If

        If Not IsNothing(SgcStockHeader.PrimaryGrid.DataSource) Then
            Try
                CType(SgcStockHeader.PrimaryGrid.DataSource, DataTable).Rows.Clear()
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' init resets everything, including the combo item lists and the filter dates. Without init,
    ''' only the loaded result is dropped and the filters and _stockBody are kept.
    ''' </summary>
    Private Sub ClearData(Optional init As Boolean = False)
        If init Then
            _maxRowsFilter = Nothing
            _typesFilter = Nothing
            _stockFilterDateBegin = DateSerial(Year(Now()), Month(Now()) - 3, 1)
            _stockFilterDateEnd = DateSerial(Year(Now()), Month(Now()) + 1, 1)
            _stockHeaderDataTable = Nothing
            _stockHeader = Nothing
            _stockBody = Nothing
        Else
            _stockHeaderDataTable = Nothing
            _stockHeader = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Disables the toolbar and grid while loading and re-enables them only on success, so a failed
    ''' LoadData leaves both disabled. With init it fills the filter controls; without init it binds
    ''' the reloaded grid data. Returns whether LoadData succeeded.
    ''' </summary>
    Private Function LoadFormData(Optional init As Boolean = False) As Boolean
        TstStock.Enabled = False
        SgcStockHeader.Enabled = False

        ClearFormData(init)

        If Not LoadData(init) Then
            LoadFormData = False
        Else
            If init Then
                LoadControlData(CmbStockMaxRowsFilter)
                LoadControlData(CmbStockTypeFilter)
                LoadControlData(_dtpDateBegin)
                LoadControlData(_dtpDateEnd)

                TstStock.Enabled = True
                SgcStockHeader.Enabled = True
                LoadFormData = True
            Else
                LoadControlData(SgcStockHeader)

                TstStock.Enabled = True
                SgcStockHeader.Enabled = True
                LoadFormData = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Copies the prepared field values into the named control: combo item lists with the first
    ''' item selected, the filter dates into the pickers, or the query result as the grid's
    ''' DataSource. The DataGridView block applies only to DataGridView controls and exits early
    ''' when one has no columns.
    ''' </summary>
    Private Sub LoadControlData(ByVal control As Object, Optional parameters As Dictionary(Of String, Object) = Nothing)
        Dim dataTableSource As DataTable

        If TypeOf control Is DataGridView Then
            If CType(control, DataGridView).ColumnCount > 0 Then
                dataTableSource = CType(CType(control, DataGridView).DataSource, DataTable)

                Try
                    If Not IsNothing(dataTableSource) Then
                        dataTableSource.Clear()
                    Else
                        CType(control, DataGridView).Rows.Clear()
                    End If
                Catch
                End Try
            Else
                Exit Sub
            End If
        End If

        Select Case control.Name
            Case CmbStockMaxRowsFilter.Name
                CmbStockMaxRowsFilter.Items.Clear()
                CmbStockMaxRowsFilter.Items.AddRange(_maxRowsFilter)
                ' Index 0 is "500", matching the 500 that LoadData(True) put in
                ' _stockFilterMaxRows. Selecting it raises the combo's change events, which are
                ' ignored while the grid is hidden.
                CmbStockMaxRowsFilter.SelectedIndex = 0

            Case CmbStockTypeFilter.Name
                CmbStockTypeFilter.Items.Clear()
                CmbStockTypeFilter.Items.AddRange(_typesFilter)
                ' Index 0 is "+", which LoadStockHeader treats as no type filter.
                CmbStockTypeFilter.SelectedIndex = 0

            Case _dtpDateBegin.Name
                _dtpDateBegin.Value = _stockFilterDateBegin.Value
            Case _dtpDateEnd.Name
                _dtpDateEnd.Value = _stockFilterDateEnd.Value
            Case SgcStockHeader.Name
                ' Rebinding replaces the grid content with the new table; the row style handler
                ' then reads cell 6 of each row.
                SgcStockHeader.PrimaryGrid.DataSource = _stockHeaderDataTable

        End Select
    End Sub

#End Region

#Region "Load Form Logic"

    ''' <summary>
    ''' With init, fills the combo lists and sets the default filters without querying. Otherwise it
    ''' runs the query with the current filters; on failure it logs, shows a message and returns
    ''' False.
    ''' </summary>
    Private Function LoadData(Optional init As Boolean = False) As Boolean
        ClearData(init)

        If init Then
            _maxRowsFilter = LoadMaxRowsFilter()
            ' The defaults 500 and 0 match index 0 of each list, so the combos and the filter
            ' fields start in agreement.
            If _maxRowsFilter.Count > 0 Then
                _stockFilterMaxRows = 500
            End If

            _typesFilter = LoadTypesFilter()
            If _typesFilter.Count > 0 Then
                _stockFilterType = 0
            End If

            _stockFilterDateBegin = DateSerial(Year(Now()), Month(Now()) - 3, 1)
            _stockFilterDateEnd = DateSerial(Year(Now()), Month(Now()) + 1, 1)

            LoadData = True
        Else
            _stockHeaderDataTable = LoadStockHeader(_stockFilterMaxRows, _stockFilterDateBegin, _stockFilterDateEnd, _stockFilterType, _stockFilterSource, _stockFilterProductCode, _stockFilterHeight, _stockFilterWidth)
            If IsNothing(_stockHeaderDataTable) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao ler stocks!")
                BrirobexComponents.MessageBox.Show("Erro ao ler stocks!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                LoadData = False
            Else
                LoadData = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Fixed row-limit choices in ascending order; index 0 is the default that LoadControlData
    ''' selects.
    ''' </summary>
    Private Function LoadMaxRowsFilter() As String()
        Dim maxFilterRows As New List(Of String)

        maxFilterRows.Add("500")
        maxFilterRows.Add("2000")
        maxFilterRows.Add("5000")
        maxFilterRows.Add("10000")

        LoadMaxRowsFilter = maxFilterRows.ToArray
    End Function

    ''' <summary>
    ''' The position of each label is what the type filter stores. In LoadStockHeader, 0 adds no
    ''' condition and 1 excludes 'C-PC-VEN'. 2 ("Entradas / Saídas") keeps the codes listed for both
    ''' 3 and 4. 3 ("Entradas") and 4 ("Saídas") each keep their own code list, and 5 ("Lixo") keeps
    ''' the 'L' codes.
    ''' </summary>
    Private Function LoadTypesFilter() As String()
        Dim typesFilter As New List(Of String)

        typesFilter.Add("+")
        typesFilter.Add("Entradas / Saídas / Lixo")
        typesFilter.Add("Entradas / Saídas")
        typesFilter.Add("Entradas")
        typesFilter.Add("Saídas")
        typesFilter.Add("Lixo")

        LoadTypesFilter = typesFilter.ToArray
    End Function

    ''' <summary>
    ''' Builds one SELECT over StockBody, joined to StockHeader and Modo_Calculo, and adds a TOP
    ''' limit and filter conditions only for the arguments given. It runs the query through
    ''' _modelContext.ExecuteReader and returns the table, or Nothing after logging the context's
    ''' last exception. Every caller shows its own error message on Nothing.
    ''' </summary>
    Private Function LoadStockHeader(Optional maxRows As Integer? = Nothing, Optional dateBegin As Date? = Nothing, Optional dateEnd As Date? = Nothing, Optional filterType As String = Nothing, Optional source As String = Nothing, Optional productCode As String = Nothing, Optional height As Integer? = Nothing, Optional width As Integer? = Nothing) As DataTable
        Dim stockDataTable As DataTable
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)
        Dim isOK As Boolean
        Dim commandText As String
        ' Used when no date is given, so an open-ended filter still has both bounds.
        Dim dateBeginCommand As String = "2000-01-01 00:00:00"
        Dim dateEndCommand As String = "2099-12-31 23:59:59"

        If IsDate(dateBegin) Then
            ' Built from the numeric year, month and day, each zero-padded, so the text is
            ' yyyy-MM-dd whatever the culture. The time part of the picker value is dropped and
            ' the day starts at 00:00:00.
            dateBeginCommand = CStr(dateBegin.Value.Year.ToString() & "-" & dateBegin.Value.Month.ToString().PadLeft(2, "0") & "-" & dateBegin.Value.Day.ToString().PadLeft(2, "0") & " 00:00:00")
        End If

        If IsDate(dateEnd) Then
            ' The end day runs to 23:59:59, so the whole end day is inside the range. With the
            ' default end, the first day of the next month is included too.
            dateEndCommand = CStr(dateEnd.Value.Year.ToString() & "-" & dateEnd.Value.Month.ToString().PadLeft(2, "0") & "-" & dateEnd.Value.Day.ToString().PadLeft(2, "0") & " 23:59:59")

        End If

        commandText = "SELECT"
        If Not IsNothing(maxRows) Then
            ' 0 from non-numeric combo text, or any negative value, leaves the query without a
            ' TOP, so every matching row is returned.
            If maxRows > 0 Then
                commandText &= " TOP(@MaxRows)"
                Call parameters.Add(New SqlClient.SqlParameter("@MaxRows", SqlDbType.Int), maxRows)
            End If
        End If
        commandText &= vbNewLine
        commandText &= "    sb.ID" & vbNewLine
        commandText &= "    , sb.Type" & vbNewLine
        ' The effective date is SourceDate when present and DocDate otherwise; the same expression
        ' drives the date filter and the ordering below.
        commandText &= "    , FORMAT(ISNULL(sh.SourceDate, sh.DocDate), N'yyyy-MM-dd HH:mm') AS StockDate" & vbNewLine
        commandText &= "    , sb.StockTypeID" & vbNewLine
        commandText &= "    , sh.Code" & vbNewLine
        ' Source is sh.Code, followed by ' : ' only when the header has a source document or
        ' batch. Then comes the source document's code, or else the batch ID, plus ' : ' and the
        ' body's document code when sb.DocID is set. Example: SourceBatchID 42 with no SourceDocID
        ' and no DocID gives Code + ' : 42'; with neither source ID it is just Code.
        commandText &= "    , " & _
                       "sh.Code + " & _
                       "CASE WHEN sh.SourceDocID IS NULL AND sh.SourceBatchID IS NULL THEN '' ELSE ' : ' END + " & _
                       "ISNULL(" & _
                       "CASE WHEN sh.SourceDocID IS NULL THEN CAST(sh.SourceBatchID AS VARCHAR) + CASE WHEN sb.DocID IS NULL THEN '' ELSE ' : ' END + ISNULL((SELECT Codigo FROM Documento_Cb WHERE Codigo_Auto = sb.DocID), '') ELSE " & _
                       "(SELECT Codigo FROM Documento_Cb WHERE Codigo_Auto = sh.SourceDocID) " & _
                       "END, '') AS Source" & vbNewLine
        ' The line number comes from the document line when sb.DocLineID is set, otherwise from
        ' the batch line ID as text.
        commandText &= "    , CASE WHEN sb.DocLineID IS NULL THEN CAST(sb.BatchLineID AS VARCHAR) ELSE (SELECT Linha FROM Documento_Ln WHERE Codigo_Auto = sb.DocLineID) END AS Line" & vbNewLine
        commandText &= "    , sb.ProductCode" & vbNewLine
        commandText &= "    , sb.Height" & vbNewLine
        commandText &= "    , sb.Width" & vbNewLine
        commandText &= "    , mc.Unid AS MeasurementUnitCode" & vbNewLine
        commandText &= "    , sb.Produced" & vbNewLine
        commandText &= "    , sb.Garbage" & vbNewLine
        commandText &= "    , sb.StockIn" & vbNewLine
        commandText &= "    , sb.StockOut" & vbNewLine
        commandText &= "    , sb.Comments" & vbNewLine
        ' Stock is the current Existencias total from Produtos, computed only for rows whose Type
        ' is not 0. For product type 'VS' the dimensions must also match in either orientation,
        ' with NULL treated as 0, so a 100 by 200 row matches stock held as 200 by 100.
        commandText &= "    , " & _
                       "CASE WHEN sb.Type <> 0 THEN (SELECT ISNULL(SUM(Existencias), 0) FROM Produtos WHERE (sb.ProductType <> 'VS' AND Codigo = sb.ProductCode) OR (sb.ProductType = 'VS' AND Codigo = sb.ProductCode AND ((ISNULL(Med_Y, 0) = ISNULL(sb.Height, 0) AND ISNULL(Med_X, 0) = ISNULL(sb.Width, 0)) OR (ISNULL(Med_Y, 0) = ISNULL(sb.Width, 0) AND ISNULL(Med_X, 0) = ISNULL(sb.Height, 0))))) ELSE NULL END AS Stock" & vbNewLine
        commandText &= vbTab & "," & vbNewLine
        commandText &= vbTab & "(" & vbNewLine
        commandText &= "    SELECT" & vbNewLine
        ' Running balance for the row's product: the StockZero value plus all entries minus all
        ' exits of that product whose header SourceDate is on or before this row's. Example:
        ' StockZero 10, earlier entries 5 and 3, and an exit of 4 give 14. When this row's header
        ' has no SourceDate, the comparison matches no rows and the result is 0.
        commandText &= "        ISNULL((SELECT Stock FROM StockZero WHERE ID = MIN(sb2.ProductID)), 0) + ISNULL(SUM(sb2.StockIn), 0) - ISNULL(SUM(sb2.StockOut), 0)" & vbNewLine
        commandText &= "    FROM StockBody sb2" & vbNewLine
        commandText &= "    LEFT OUTER JOIN StockHeader sh2 ON sh2.ID = sb2.StockHeaderID" & vbNewLine
        commandText &= "    WHERE" & vbNewLine
        commandText &= "        sb2.ProductID = sb.ProductID" & vbNewLine
        commandText &= "        AND sh2.SourceDate <= sh.SourceDate" & vbNewLine
        commandText &= "    )" & vbNewLine
        commandText &= "    AS StockBodyStock1" & vbNewLine
        commandText &= "FROM StockBody sb" & vbNewLine
        commandText &= "LEFT OUTER JOIN StockHeader sh ON sb.StockHeaderID = sh.ID" & vbNewLine
        commandText &= "LEFT OUTER JOIN Modo_Calculo mc ON sb.MeasurementUnitID = mc.Cod_Modo" & vbNewLine
        commandText &= "WHERE" & vbNewLine
        ' Lists only active body lines; the date range applies to the effective date, with both
        ' bounds inclusive.
        commandText &= "    sb.IsActive = 1"
        commandText &= "    AND ISNULL(sh.SourceDate, sh.DocDate) >= '" & dateBeginCommand & "' AND ISNULL(sh.SourceDate, sh.DocDate) <= '" & dateEndCommand & "'" & vbNewLine

        If Not IsNothing(filterType) Then
            If filterType.Trim().Length > 0 Then
                ' filterType holds the combo index as text. Comparing it with 0 and with the Case
                ' numbers converts it to a number, so "0" adds nothing and "-1" matches no case.
                If filterType.Trim() <> 0 Then
                    Select Case filterType
                        Case 1
                            commandText &= " AND sb.StockTypeID <> 'C-PC-VEN' "
                        Case 2
                            commandText &= " AND sb.StockTypeID IN ('E-FA.COM', 'E-PA.APR', 'E=PA.APR', 'E~PA.NCA', 'E~CA.DVA', 'E=0A.ACE', 'S-AP.TRA', 'S=AP.TRA', 'S-AF.DEV', 'S=AL.DAN', 'S=A0.ACE') "
                        Case 3
                            commandText &= " AND sb.StockTypeID IN ('E-FA.COM', 'E-PA.APR', 'E=PA.APR', 'E~PA.NCA', 'E~CA.DVA', 'E=0A.ACE') "
                        Case 4
                            commandText &= " AND sb.StockTypeID IN ('S-AP.TRA', 'S=AP.TRA', 'S-AF.DEV', 'S=AL.DAN', 'S=A0.ACE') "
                        Case 5
                            commandText &= " AND sb.StockTypeID IN ('L-PL.DES', 'L=PL.DES', 'L~PL-NCD', 'L~CL.DVD', 'L=LR.REC', 'L=LL.ACE') "
                        Case 6
                            commandText &= " AND sb.StockTypeID = 'C-PC-VEN' "
                    End Select
                End If
            End If
        End If

        If Not IsNothing(source) Then
            ' Truncated to 12 characters before binding. The match is a substring search on either
            ' sh.Code or the source document code or batch ID text.
            If source.Trim().Length > 12 Then
                source = source.Trim().Substring(0, 12)
            End If

            If source.Trim().Length > 0 Then
                commandText &= " AND (sh.Code LIKE '%' + @Source + '%' OR " & _
                                  "CASE WHEN sh.SourceDocID IS NULL THEN CAST(sh.SourceBatchID AS VARCHAR) ELSE " & _
                                  "(SELECT Codigo FROM Documento_Cb WHERE Codigo_Auto = sh.SourceDocID) " & _
                                  "END LIKE '%' + @Source + '%') "
                Call parameters.Add(New SqlClient.SqlParameter("@Source", SqlDbType.VarChar, 20), source)
            End If
        End If

        If Not IsNothing(productCode) Then
            ' Truncated to 30 characters. The product code matches by substring, so "12" finds any
            ' code that contains 12.
            If productCode.Trim().Length > 30 Then
                productCode = productCode.Trim().Substring(0, 30)
            End If

            If productCode.Trim().Length > 0 Then
                commandText &= " AND sb.ProductCode LIKE '%' + @ProductCode + '%' "
                Call parameters.Add(New SqlClient.SqlParameter("@ProductCode", SqlDbType.VarChar, 50), productCode)
            End If
        End If

        ' Each dimension is clamped to 0 to 9999 so it fits the 4-character parameter, so 12000
        ' becomes 9999. When only one dimension is given, the other stays empty, so its parameter
        ' is blank and matches any value.
        If IsNumeric(height) Then
            If height > 9999 Then
                height = 9999
            End If
            If height < 0 Then
                height = 0
            End If
            height = Int(height)

            If Not IsNumeric(width) Then
                width = Nothing
            End If
        End If

        If IsNumeric(width) Then
            If width > 9999 Then
                width = 9999
            End If
            If width < 0 Then
                width = 0
            End If
            width = Int(width)

            If Not IsNumeric(height) Then
                height = Nothing
            End If
        End If

        If IsNumeric(height) Or IsNumeric(width) Then
            ' Dimensions match as text substrings in either orientation: height 12 with width 30
            ' matches a 1200 by 300 row and also a 300 by 120 row. When neither dimension is
            ' given, this clause is not added.
            commandText &= " AND ((CAST(sb.Height AS VARCHAR) LIKE '%' + @Height + '%' AND CAST(sb.Width AS VARCHAR) LIKE '%' + @Width + '%') OR (CAST(sb.Height AS VARCHAR) LIKE '%' + @Width + '%' AND CAST(sb.Width AS VARCHAR) LIKE '%' + @Height + '%')) "
            Call parameters.Add(New SqlClient.SqlParameter("@Height", SqlDbType.VarChar, 4), height.ToString())
            Call parameters.Add(New SqlClient.SqlParameter("@Width", SqlDbType.VarChar, 4), width.ToString())
        End If

        ' The previous piece always ends in a space or a line break, so ORDER BY joins cleanly.
        ' Rows sort by newest effective date first, then highest ID. The Type ordering (-1, then
        ' 1, then the rest) only decides between rows that share both.
        commandText &= "ORDER BY" & vbNewLine
        commandText &= "    ISNULL(sh.SourceDate, sh.DocDate) DESC" & vbNewLine
        commandText &= "    , sb.ID DESC" & vbNewLine
        commandText &= "    , CASE WHEN sb.Type = -1 THEN 1 WHEN sb.Type = 1 THEN 2 ELSE 3 END ASC" & vbNewLine

        ' isOK is passed with the text and the parameter map, and the table is used only when isOK
        ' comes back True.
        stockDataTable = _modelContext.ExecuteReader(commandText, parameters, isOK)

        If isOK Then
            LoadStockHeader = stockDataTable
        Else
            _modelContext.LogException(_modelContext.LastException)
            LoadStockHeader = Nothing
        End If
    End Function

#End Region

#Region "Form Events Logic"

    ''' <summary>
    ''' Runs twice per change, once through Handles and once through the AddHandler in Load. The
    ''' comparison with the stored filter date makes the second run, and any set to the same value,
    ''' skip the query. A Nothing filter date compares as Nothing, which GetValueOrDefault turns
    ''' into False, so the reload runs.
    ''' </summary>
    Private Sub _dtpDateBegin_ValueChanged(sender As Object, e As EventArgs) Handles _dtpDateBegin.ValueChanged
        If Not IsNothing(_modelContext) Then
            If Not (_stockFilterDateBegin = _dtpDateBegin.Value).GetValueOrDefault() Then
                ' Stores the full picker value, time included; LoadStockHeader uses only its date
                ' part.
                _stockFilterDateBegin = _dtpDateBegin.Value
                _stockHeaderDataTable = LoadStockHeader(_stockFilterMaxRows, _stockFilterDateBegin, _stockFilterDateEnd, _stockFilterType, _stockFilterSource, _stockFilterProductCode, _stockFilterHeight, _stockFilterWidth)
                If IsNothing(_stockHeaderDataTable) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao ler stocks!")
                    BrirobexComponents.MessageBox.Show("Erro ao ler stocks!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    LoadControlData(SgcStockHeader)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the begin picker, for the end date; the double subscription is handled by the
    ''' same equality check.
    ''' </summary>
    Private Sub _dtpDateEnd_ValueChanged(sender As Object, e As EventArgs) Handles _dtpDateEnd.ValueChanged
        If Not IsNothing(_modelContext) Then
            If Not (_stockFilterDateEnd = _dtpDateEnd.Value).GetValueOrDefault() Then
                _stockFilterDateEnd = _dtpDateEnd.Value
                _stockHeaderDataTable = LoadStockHeader(_stockFilterMaxRows, _stockFilterDateBegin, _stockFilterDateEnd, _stockFilterType, _stockFilterSource, _stockFilterProductCode, _stockFilterHeight, _stockFilterWidth)
                If IsNothing(_stockHeaderDataTable) Then
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao ler stocks!")
                    BrirobexComponents.MessageBox.Show("Erro ao ler stocks!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    LoadControlData(SgcStockHeader)
                End If
            End If
        End If
    End Sub

    Private Sub SgcStockHeader_DataBindingComplete(sender As Object, e As GridDataBindingCompleteEventArgs) Handles SgcStockHeader.DataBindingComplete

    End Sub

    ''' <summary>
    ''' Turns the grid's per-column filter text into query filters. Source and ProductCode keep the
    ''' trimmed text, Height and Width keep a whole number, and empty or non-numeric text clears
    ''' that filter. The query then reruns with all current filters.
    ''' </summary>
    Private Sub SgcStockHeader_FilterEditValueChanged(sender As Object, e As GridFilterEditValueChangedEventArgs) Handles SgcStockHeader.FilterEditValueChanged
        If Not IsNothing(_modelContext) Then
            Select Case e.GridColumn.Name
                Case "Source"
                    If e.FilterPanel.Control.Text.Trim().Length > 0 Then
                        _stockFilterSource = e.FilterPanel.Control.Text.Trim()
                    Else
                        _stockFilterSource = Nothing
                    End If

                Case "ProductCode"
                    If e.FilterPanel.Control.Text.Trim().Length > 0 Then
                        _stockFilterProductCode = e.FilterPanel.Control.Text.Trim()
                    Else
                        _stockFilterProductCode = Nothing
                    End If

                Case "Height"
                    If IsNumeric(e.FilterPanel.Control.Text.Trim()) Then
                        ' The number is stored unclamped; LoadStockHeader clamps it to 0 to 9999
                        ' when it builds the query.
                        _stockFilterHeight = CInt(e.FilterPanel.Control.Text.Trim())
                    Else
                        _stockFilterHeight = Nothing
                    End If

                Case "Width"
                    If IsNumeric(e.FilterPanel.Control.Text.Trim()) Then
                        _stockFilterWidth = CInt(e.FilterPanel.Control.Text.Trim())
                    Else
                        _stockFilterWidth = Nothing
                    End If
            End Select


            ' Runs for any filtered column, including ones not handled above, so such an edit
            ' still refreshes the grid with the unchanged filters.
            _stockHeaderDataTable = LoadStockHeader(_stockFilterMaxRows, _stockFilterDateBegin, _stockFilterDateEnd, _stockFilterType, _stockFilterSource, _stockFilterProductCode, _stockFilterHeight, _stockFilterWidth)
            If IsNothing(_stockHeaderDataTable) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "ERRO" & " - " & "Erro ao ler stocks!")
                BrirobexComponents.MessageBox.Show("Erro ao ler stocks!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                LoadControlData(SgcStockHeader)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Logs the click with the button text. It opens FrmStockManual as a child of Principal only
    ''' when Val of the licence check result is negative; zero or above shows the expired-licence
    ''' message instead.
    ''' </summary>
    Private Sub BtnManualStockAdjustment_Click(sender As Object, e As EventArgs) Handles BtnManualStockAdjustment.Click
        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Click: " & Me.BtnManualStockAdjustment.Text)

        If Val(Funcoes_Partilhadas.Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Call Principal.AddChildForm(Of FrmStockManual)(sender, True, Nothing)
        End If
    End Sub

#End Region

End Class
