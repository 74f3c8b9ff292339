' Every form of the program shown on a 1280x900 screen, each in its child process (FormResourcesTests
' shows them): the test fails naming each form wider or taller than the screen, and each control of a
' form's own (toolbar, tabs, list) that lies, at first show, outside the form's client area, where the
' user cannot see it without scrolling. A control hidden under another one of the form's own is out of
' sight anyway.
Public Class FormLayoutTests

    <Fact>
    Public Sub EveryFormShowsItsControlsInItsWindow()
        Dim failures = FormResourcesTests.Shown.Value.
            SelectMany(Function(form) form.Value.Where(Function(line) line.StartsWith("OUTSIDE: ")).Select(Function(line) form.Key & ": " & line.Substring("OUTSIDE: ".Length)))

        Assert.True(Not failures.Any(), "Out of sight at first show:" & vbLf & String.Join(vbLf, failures.OrderBy(Function(f) f)))
    End Sub

    ''' <summary>
    ''' Child side, once the form is shown: prints the form itself if it is wider or taller than the screen
    ''' (unless it opens maximized, which a window manager fits to the screen; this screen has none), and
    ''' each visible control of its own outside its client area.
    ''' </summary>
    Friend Shared Sub ReportOutside(form As Form, maximized As Boolean)
        Dim screen = Windows.Forms.Screen.FromControl(form).WorkingArea.Size
        If Not maximized AndAlso (form.Width > screen.Width OrElse form.Height > screen.Height) Then Console.WriteLine("OUTSIDE: the form, " & form.Size.ToString() & " on a screen of " & screen.ToString())
        Dim area = form.ClientRectangle
        For Each c As Control In form.Controls
            If Not c.Visible OrElse area.Contains(c.Bounds) Then Continue For
            Dim seen = Drawing.Rectangle.Intersect(area, c.Bounds)
            Dim covered = Not seen.IsEmpty AndAlso form.Controls.Cast(Of Control)().Take(form.Controls.GetChildIndex(c)).Any(Function(over) over.Visible AndAlso over.Bounds.Contains(seen))
            If Not covered Then Console.WriteLine("OUTSIDE: " & c.Name & " at " & c.Bounds.ToString() & " in " & form.ClientSize.ToString())
        Next
    End Sub
End Class
