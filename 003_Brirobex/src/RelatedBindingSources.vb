' Mono's BindingSource drops a relation DataMember set while its parent BindingSource is still
' initialising (the Designer's order), finds a relation of a relation only while the parent lists rows,
' and leaves a related list as it was when its parent's rows arrive by a table adapter's Fill (the
' forms' Load); Mono's DataGridView keeps the columns of the first list it was given, so a grid on such
' a list shows its rows with empty cells. The forms whose Designer binds a list to a relation of another
' list call Follow after InitializeComponent, parents first; under .NET nothing changes.
Friend Module RelatedBindingSources

    ''' <summary>Binds child to relation of parent's current row now, whenever parent's list changes and when the form is shown.</summary>
    Public Sub Follow(ByVal form As Form, ByVal parent As BindingSource, ByVal child As BindingSource, ByVal relation As String)
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        ' The relation is set while the list has no source: through the parent's own list (DataMember "")
        ' it would hand the parent the list's filter, none, in place of the parent's. A parent whose rows
        ' have come but not yet its current row is waited for.
        Dim bind = Sub()
                       If TypeOf child.List Is DataView OrElse Not TypeOf parent.List Is DataView OrElse (parent.Count > 0 AndAlso parent.Position < 0) Then Exit Sub
                       child.DataSource = Nothing
                       child.DataMember = relation
                       child.DataSource = parent
                   End Sub
        Dim shown As Type = Nothing
        AddHandler child.ListChanged, Sub(sender, e)
                                          If e.ListChangedType <> ComponentModel.ListChangedType.PropertyDescriptorChanged OrElse child.List.GetType() Is shown Then Exit Sub
                                          shown = child.List.GetType()
                                          Regrid(form, child)
                                      End Sub
        bind()
        ' Mono's list keeps its position when the parent's row changes, and a grid on it then looks for
        ' that row in the new row's list: it goes to its first row before, as .NET's list does.
        AddHandler parent.CurrentChanged, Sub() child.Position = 0
        AddHandler parent.ListChanged, Sub() bind()
        AddHandler form.VisibleChanged, Sub() bind()
    End Sub

    ''' <summary>Binds the grids of owner that show list again, so that their columns are the list's.</summary>
    Private Sub Regrid(ByVal owner As Control, ByVal list As BindingSource)
        For Each control As Control In owner.Controls
            Dim grid = TryCast(control, DataGridView)
            If grid IsNot Nothing AndAlso grid.DataSource Is list Then grid.DataSource = Nothing : grid.DataSource = list
            Regrid(control, list)
        Next
    End Sub

End Module
