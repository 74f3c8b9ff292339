Imports System.ComponentModel

' Where a form's bound boxes meet their rows, Mono's Windows Forms part from .NET's:
' - its Binding constructor drops formattingEnabled (the Designer always passes True), so a row value
'   a box cannot take (a NULL date in a DateTimePicker, a NULL in a NumericUpDown) throws out of the
'   list's move and leaves the boxes bound after it as they were, where .NET leaves that one box as
'   it is; and it has no conversion between a bit (or NULL) and a CheckState, which .NET's has;
' - its ContainerControl.Validate does nothing and its EndEdit does not pull the boxes' values into
'   the row as .NET's CurrencyManager does, so the last box typed before a save, and a value the
'   code puts into a box, never reach the row; and a box that loses the focus writes its value even
'   when nobody changed it, which edits rows only browsed. Here the row takes each value the user or
'   the code gives a box (not the values the binding itself shows), as .NET's EndEdit would take it;
' - its BindingSource.AddNew (also a BindingNavigator's AddNewItem) leaves Position on the row shown,
'   and its DataGridView shows that row twice once it is ended;
' - its boxes do not show a change to the row they show (the key a save gives a new row), which
'   .NET's show: here each box reads its column again when the row's value changes;
' - it raises a TabControl's Selected before it shows the page, whose boxes are then not yet bound;
' - its Close validates every box of the form, where .NET's validates the one with the focus;
' - its NumericUpDown takes the first edit after it showed a value unchanged as its own, and leaving
'   it keeps the number typed out of Value, which .NET's takes.
' The forms that bind boxes to a list call Track after InitializeComponent (or first in their Load);
' under .NET nothing changes.
Friend Module BoundControls

    Public Sub Track(ByVal form As Control)
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        Dim lists As New HashSet(Of BindingSource)
        For Each box In Boxes(form)
            For Each b As Binding In box.DataBindings
                b.FormattingEnabled = True
                If b.PropertyName = "CheckState" Then
                    AddHandler b.Format, AddressOf ToCheckState
                    AddHandler b.Parse, AddressOf FromCheckState
                End If
                Dim list = TryCast(b.DataSource, BindingSource)
                If list Is Nothing Then Continue For
                RowTakes(b, list)
                AddHandler list.ListChanged, Sub(s, e) If e.ListChangedType = ListChangedType.ItemChanged AndAlso e.NewIndex = list.Position AndAlso (e.PropertyDescriptor Is Nothing OrElse e.PropertyDescriptor.Name = b.BindingMemberInfo.BindingField) Then b.ReadValue()
                If lists.Add(list) Then
                    Dim adding As DataRow = Nothing
                    AddHandler list.ListChanged, Sub(s, e) ShowAdded(list, e, adding)
                End If
            Next
            Dim tabs = TryCast(box, TabControl)
            If tabs IsNot Nothing Then AddHandler tabs.Selecting, Sub(s, e) If e.TabPage IsNot Nothing Then Bind(e.TabPage)
            If TypeOf box Is NumericUpDown Then AddHandler box.Leave, AddressOf TakeTyped
        Next
    End Sub

    ''' <summary>
    ''' The row takes each value the user or the code gives the box, not those the binding shows (a
    ''' CheckState on CheckedChanged: Mono's Checked raises no CheckStateChanged; a SelectedItem on
    ''' SelectedIndexChanged, a list box having no SelectedItemChanged).
    ''' </summary>
    Private Sub RowTakes(ByVal b As Binding, ByVal list As BindingSource)
        Dim changed = b.Control.GetType().GetEvent(If(b.PropertyName = "CheckState", "Checked", If(b.PropertyName = "SelectedItem", "SelectedIndex", b.PropertyName)) & "Changed")
        If b.DataSourceUpdateMode <> DataSourceUpdateMode.OnValidation OrElse changed Is Nothing OrElse changed.EventHandlerType IsNot GetType(EventHandler) Then Exit Sub
        ' Leaving the box no longer writes it: the row already has what was changed.
        b.DataSourceUpdateMode = DataSourceUpdateMode.Never
        Dim showing = False
        AddHandler b.Format, Sub() showing = True
        AddHandler b.BindingComplete, Sub(s, e) If e.BindingCompleteContext = BindingCompleteContext.ControlUpdate Then showing = False
        changed.AddEventHandler(b.Control, New EventHandler(
            Sub()
                If showing Then Exit Sub
                ' Nor the SelectedValue of a list box with no data source, which has none (.NET's box
                ' ignores it and writes the item bound beside it).
                If b.PropertyName = "SelectedValue" AndAlso TypeOf b.Control Is ListControl AndAlso CType(b.Control, ListControl).DataSource Is Nothing Then Exit Sub
                ' In an edit of the row, as .NET's, which EndEdit ends and CancelEdit drops; quietly,
                ' so the boxes are not shown the row again while the user types.
                Dim row = TryCast(list.Current, IEditableObject)
                If row IsNot Nothing Then row.BeginEdit()
                Dim raise = list.RaiseListChangedEvents
                list.RaiseListChangedEvents = False
                b.WriteValue()
                list.RaiseListChangedEvents = raise
            End Sub))
    End Sub

    ''' <summary>
    ''' A row added by AddNew becomes the current one; once it is ended, the grids drop the line that
    ''' Mono's adds for it again (.NET's knows the row as the one added).
    ''' </summary>
    Private Sub ShowAdded(ByVal list As BindingSource, ByVal e As ListChangedEventArgs, ByRef adding As DataRow)
        If e.ListChangedType <> ListChangedType.ItemAdded OrElse e.NewIndex >= list.Count Then Exit Sub
        Dim row = TryCast(list(e.NewIndex), DataRowView)
        If row Is Nothing Then Exit Sub
        If row.IsNew Then
            adding = row.Row
            If e.NewIndex <> list.Position Then list.Position = e.NewIndex
        ElseIf row.Row Is adding Then
            adding = Nothing
            list.ResetBindings(False)
        End If
    End Sub

    ''' <summary>The number typed in an up-down box, as .NET's takes it when the box is left.</summary>
    Private Sub TakeTyped(ByVal sender As Object, ByVal e As EventArgs)
        Dim upDown = CType(sender, NumericUpDown)
        Dim typed As Decimal
        If Decimal.TryParse(upDown.Text, typed) Then upDown.Value = Math.Min(upDown.Maximum, Math.Max(upDown.Minimum, typed))
    End Sub

    ''' <summary>Creates the bound boxes of a page about to be shown, which binds them.</summary>
    Private Sub Bind(ByVal page As Control)
        For Each box In Boxes(page).Where(Function(c) c.DataBindings.Count > 0)
            box.Handle.ToInt64()
        Next
    End Sub

    ''' <summary>
    ''' A form's ValidateChildren as .NET's Close validates: the box with the focus only (a form whose
    ''' boxes check the row they show when left returns this from its ValidateChildren).
    ''' </summary>
    Public Function ValidateFocused(ByVal form As Control, ByVal validate As Func(Of Boolean)) As Boolean
        If Type.GetType("Mono.Runtime") Is Nothing Then Return validate()
        Dim others = Boxes(form).Where(Function(c) c.CausesValidation AndAlso Not c.ContainsFocus).ToList()
        others.ForEach(Sub(c) c.CausesValidation = False)
        Try
            Return validate()
        Finally
            others.ForEach(Sub(c) c.CausesValidation = True)
        End Try
    End Function

    ''' <summary>A bit (or NULL) shown in a CheckState, as .NET's formatter shows it.</summary>
    Private Sub ToCheckState(ByVal sender As Object, ByVal e As ConvertEventArgs)
        If TypeOf e.Value Is Boolean Then
            e.Value = If(CBool(e.Value), CheckState.Checked, CheckState.Unchecked)
        ElseIf IsDBNull(e.Value) Then
            e.Value = CheckState.Indeterminate
        End If
    End Sub

    ''' <summary>A CheckState written to a bit (Indeterminate as NULL), as .NET's formatter writes it.</summary>
    Private Sub FromCheckState(ByVal sender As Object, ByVal e As ConvertEventArgs)
        If Not TypeOf e.Value Is CheckState Then Exit Sub
        If CType(e.Value, CheckState) = CheckState.Indeterminate Then
            e.Value = DBNull.Value
        Else
            e.Value = (CType(e.Value, CheckState) = CheckState.Checked)
        End If
    End Sub

    ''' <summary>The control and every control inside it.</summary>
    Private Function Boxes(ByVal parent As Control) As IEnumerable(Of Control)
        Return {parent}.Concat(parent.Controls.Cast(Of Control)().SelectMany(AddressOf Boxes))
    End Function

End Module
