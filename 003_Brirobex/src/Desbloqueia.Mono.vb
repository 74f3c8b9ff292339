Partial Class Desbloqueia

    Public Sub New()
        InitializeComponent()
        ' The caption takes no height from the client area under Mono: see CaptionedClientSize.
        CaptionedClientSize.Keep(Me)
    End Sub

End Class
