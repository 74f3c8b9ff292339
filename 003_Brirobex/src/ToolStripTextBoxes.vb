' Mono's tool strips lay a text box out at the width its TextBox prefers, which Mono gives as 0 whatever
' the box's Size, so a search box in a tool strip takes no room: it can be neither seen nor clicked.
' .NET lays it out at its Size (100 wide unless the Designer gives another). The forms with such a
' box call Widen before they show (in Load); under .NET nothing changes.
Friend Module ToolStripTextBoxes

    ''' <summary>Gives each text box of the form's tool strips the width .NET lays it out at.</summary>
    Public Sub Widen(ByVal form As Form)
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        For Each box In Strips(form).SelectMany(Function(strip) strip.Items.OfType(Of ToolStripTextBox)())
            box.TextBox.MinimumSize = New Size(If(box.Width > 0, box.Width, 100), 0)
        Next
    End Sub

    Private Function Strips(ByVal parent As Control) As IEnumerable(Of ToolStrip)
        Return parent.Controls.OfType(Of ToolStrip)().Concat(parent.Controls.Cast(Of Control)().SelectMany(AddressOf Strips))
    End Function

End Module
