' Lets the user search composite works, see the works each one contains, and confirm a choice by
' double-clicking. The context is created on Load, opened on Shown and closed on FormClosed. The
' header grid is filled from a LIKE search that reruns on every change of the find box. Each
' header selection or rebind reloads the body grid for the current header ID. Confirming trims the
' header table to the chosen row and sets DialogResult OK, with both tables exposed through the
' read-only properties. Any database or ID failure shows a warning and closes the form.
Imports Brirobex.Model

Public Class FrmCompositeWorkSelection

    ' Private Attributes
    Private _modelContext As ModelContext = Nothing
    ''' <summary>
    ''' Header rows from the last search; it is replaced on every search and cut down to the single
    ''' confirmed row on double-click.
    ''' </summary>
    Private _headerDataTable As DataTable = Nothing
    ''' <summary>
    ''' Works of the currently selected header; it stays Nothing until the first successful body
    ''' load.
    ''' </summary>
    Private _bodyDataTable As DataTable = Nothing

    ' Public Attributes
    Public ReadOnly Property HeaderDataTable As DataTable
        Get
            Return _headerDataTable
        End Get
    End Property

    Public ReadOnly Property BodyDataTable As DataTable
        Get
            Return _bodyDataTable
        End Get
    End Property

    ' Form Event Handlers
    Private Sub FrmCompositeWorkSelection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The context is only built here; it is opened later in Shown, so the query handlers
        ' depend on Shown having succeeded.
        _modelContext = New ModelContext(My.Settings.BrirobexConnectionString)
    End Sub

    Private Sub FrmCompositeWorkSelection_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Open Database Connection
        If Not _modelContext.Open Then
            ' If the connection fails the form closes before any grid is bound, so both tables
            ' stay Nothing.
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao aceder a base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Close()
            Return
        End If

        ' Fill data
        _headerDataTable = LoadHeaderData()

        ' LoadHeaderData returns Nothing when the query reports failure, not when it finds no
        ' rows.
        If IsNothing(_headerDataTable) Then
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Close()
            Return
        End If

        ' Put data to use!
        DgvCompositeWorkHeader.DataSource = _headerDataTable
    End Sub

    Private Sub FrmCompositeWorkSelection_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' This runs on every close path, including the early Close calls in the error branches.
        _modelContext.Close()
    End Sub

    ''' <summary>
    ''' An empty or blank box gives the pattern "%%", which matches every row whose Code or
    ''' Description is not null.
    ''' </summary>
    Private Sub TxtCompositeWorkHeaderFind_TextChanged(sender As Object, e As EventArgs) Handles TxtCompositeWorkHeaderFind.TextChanged
        ' Force Behaviour and Data Load
        _headerDataTable = LoadHeaderData()

        If IsNothing(_headerDataTable) Then
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Close()
            Return
        End If

        ' Put data to use!
        DgvCompositeWorkHeader.DataSource = _headerDataTable
    End Sub

    ''' <summary>
    ''' Also handling DataSourceChanged makes a rebind after a search reload the body, even when no
    ''' selection event follows.
    ''' </summary>
    Private Sub DgvCompositeWorkHeader_SelectionChanged(sender As Object, e As EventArgs) Handles DgvCompositeWorkHeader.SelectionChanged, DgvCompositeWorkHeader.DataSourceChanged
        ' Reset any data
        If Not IsNothing(_bodyDataTable) Then
            ' Emptying the body first means a skipped or failed load never leaves works from the
            ' previous header on screen.
            _bodyDataTable.Clear()
            DgvCompositeWorkBody.DataSource = _bodyDataTable
        End If

        ' Make sure we can do it
        If DgvCompositeWorkHeader.Rows.Count = 0 OrElse IsNothing(DgvCompositeWorkHeader.CurrentRow) Then
            ' After a search with no matches there is no current row, so the body stays empty.
            Return
        End If

        ' Get selected Header ID
        Dim id = 0L
        Try
            ' Cell 0 holds ID because both queries select it first; DBNull or a non-numeric value
            ' throws and is caught here.
            id = CType(DgvCompositeWorkHeader.CurrentRow.Cells(0).Value, Long)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler ID do trabalho composto da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Close()
            Return
        End Try

        If id <= 0 Then
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler ID do trabalho composto da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Close()
            Return
        End If

        ' Load and put data to use!
        _bodyDataTable = LoadBodyData(id)

        If IsNothing(_bodyDataTable) Then
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler trabalhos do trabalho compostos da base de dados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Close()
            Return
        End If

        DgvCompositeWorkBody.DataSource = _bodyDataTable
    End Sub

    Private Sub DgvCompositeWorkHeader_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgvCompositeWorkHeader.CellDoubleClick
        ' Don't waste our time
        If e.RowIndex < 0 Or IsNothing(_headerDataTable) Or IsNothing(_bodyDataTable) Then
            ' RowIndex is -1 when the column header is double-clicked; a Nothing body table means
            ' no header row was ever loaded.
            Return
        End If

        ' Get selected Header ID
        Dim id = 0L
        Try
            id = CType(DgvCompositeWorkHeader.CurrentRow.Cells(0).Value, Long)
        Catch ex As Exception
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler ID de trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Close()
            Return
        End Try

        If id <= 0 Then
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao obter ID de trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Close()
            Return
        End If

        ' Purge data table (leave current selected row)
        Dim u As Object = _headerDataTable.Rows.Count
        Dim i As Integer = 0

        ' Rows are removed in place, so the loop adjusts the index and count by hand; with IDs 5,
        ' 7, 9 and 7 chosen, 5 and 9 are removed and only 7 remains.
        While i < u
            ' Get ID
            Dim temp = 0L
            Try
                temp = CType(_headerDataTable.Rows(i)("ID"), Long)
            Catch ex As Exception
                BrirobexComponents.MessageBox.Show("Erro Inesperado ao ler ID de trabalho composto (linha)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Close()
                Return
            End Try

            If temp <= 0 Then
                BrirobexComponents.MessageBox.Show("Erro Inesperado ao obter ID de trabalho composto (linha)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Close()
                Return
            End If

            ' Test ID
            If temp <> id Then
                ' Purge
                _headerDataTable.Rows.RemoveAt(i)
                ' Stepping back makes the row that shifted into index i be tested next instead of
                ' skipped.
                i = i - 1
                u = u - 1
            End If

            i = i + 1
        End While

        ' Check for purging success, on not success leave with error
        If _headerDataTable.Rows.Count <> 1 Then
            ' Zero rows means the chosen ID was missing; more than one means it was duplicated.
            BrirobexComponents.MessageBox.Show("Erro Inesperado ao obter ID de trabalho composto!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Close()
            Return
        End If

        ' Sure is sure at this point!
        DialogResult = Windows.Forms.DialogResult.OK
        ' DialogResult OK is set only here, after the header table holds exactly the confirmed
        ' row.
        Close()
    End Sub

    ' Private Helper Methods
    Private Function LoadHeaderData() As DataTable
        Dim filters = New Dictionary(Of SqlClient.SqlParameter, Object)()
        ' One parameter is matched against both Code and Description, with results ordered by
        ' Code.
        Dim query = "SELECT ID, Code, Description FROM CompositeWorkHeader WHERE Code LIKE @SearchText OR Description LIKE @SearchText ORDER BY Code"
        ' The trimmed text is wrapped in % for a contains match; % or _ typed by the user keep
        ' their LIKE meaning.
        filters.Add(New SqlClient.SqlParameter("@SearchText", SqlDbType.NVarChar, 255), "%" + TxtCompositeWorkHeaderFind.Text.Trim + "%")
        Dim result As Boolean
        Dim dt As DataTable = _modelContext.ExecuteReader(query, filters, result)
        ' Success is read from result after the call, so an empty but successful query still
        ' returns a table.
        If Not result Then Return Nothing

        Return dt
    End Function

    Private Function LoadBodyData(id As Long) As DataTable
        Dim filters = New Dictionary(Of SqlClient.SqlParameter, Object)()
        ' The LEFT JOIN keeps body rows with no matching work, giving a null description; a null
        ' Quantity becomes '---', so the column comes back as text.
        Dim query = "SELECT cwb.ID, cwb.CompositeWorkHeaderID, cwb.WorkID, cwb.WorkCode, ntcb.Descricao AS WorkDescription, ISNULL(CAST(cwb.Quantity AS VARCHAR), '---') AS Quantity FROM CompositeWorkBody cwb LEFT OUTER JOIN NEW_TRANSFORM_CB ntcb ON cwb.WorkID = ntcb.ID WHERE CompositeWorkHeaderID = @CompositeWorkHeaderID ORDER BY WorkCode"
        ' BigInt matches the Long header ID read from the grid.
        filters.Add(New SqlClient.SqlParameter("@CompositeWorkHeaderID", SqlDbType.BigInt), id)
        Dim result As Boolean
        Dim dt As DataTable = _modelContext.ExecuteReader(query, filters, result)
        If Not result Then Return Nothing

        Return dt
    End Function

End Class
