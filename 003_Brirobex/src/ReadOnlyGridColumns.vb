' A read-only DataGridView gets ReadOnly = True on each of its columns from the Designer. .NET ignores a
' column's ReadOnly set while its grid is read-only, so the columns become editable when the form later
' sets the grid's ReadOnly to False; Mono keeps it, and the columns stay read-only. The forms that make a
' read-only grid editable call Editable after InitializeComponent; under .NET nothing changes.
Friend Module ReadOnlyGridColumns

    ''' <summary>Leaves the columns of a read-only grid read-only only through the grid, as .NET does.</summary>
    Public Sub Editable(ByVal grid As DataGridView)
        If Not grid.ReadOnly Then Exit Sub
        For Each column As DataGridViewColumn In grid.Columns
            column.ReadOnly = False
        Next
    End Sub

End Module
