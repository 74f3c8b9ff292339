' The exports' modal windows are found through Application.OpenForms, which every thread
' shares, so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the user at the export's modal windows: a WinForms timer, running inside their message
''' loop, presses Save on the save dialog (accepting the folder and name the export proposes) and
''' OK on the message box that follows.
''' </summary>
Public NotInheritable Class DialogDriver
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 200}
    Private _ticks As Integer

    Public Sub New()
        AddHandler _timer.Tick, AddressOf OnTick
        _timer.Start()
    End Sub

    Private Sub OnTick(sender As Object, e As EventArgs)
        _ticks += 1
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' After about 30 s something else is waiting: cancel it so the test ends.
            Dim wanted As String() = If(_ticks > 150, {"Cancel", "OK"}, {"Save", "OK"})
            Dim b As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(x) wanted.Contains(x.Text.Replace("&", "")))
            If b IsNot Nothing Then b.PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
