' Mono's Binding constructor drops formattingEnabled (the Designer always passes True), so a row
' value a box cannot take (a NULL date in a DateTimePicker, a NULL in a NumericUpDown) throws out of
' the list's move and leaves the boxes bound after it as they were, where .NET leaves that one box
' as it is. The forms that bind boxes to a list call Track after InitializeComponent (or first in
' their Load); under .NET nothing changes.
Friend Module BoundControls

    Public Sub Track(ByVal form As Control)
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        For Each box In Boxes(form)
            For Each b As Binding In box.DataBindings
                b.FormattingEnabled = True
            Next
        Next
    End Sub

    ''' <summary>The control and every control inside it.</summary>
    Private Function Boxes(ByVal parent As Control) As IEnumerable(Of Control)
        Return {parent}.Concat(parent.Controls.Cast(Of Control)().SelectMany(AddressOf Boxes))
    End Function

End Module
