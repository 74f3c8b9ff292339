Partial Class Etiquetas_Artigos

    Public Sub New()
        InitializeComponent()
        ' The tool strip is drawn under Mono too: see TransparentToolStrips.
        TransparentToolStrips.Fill(Me)
    End Sub

End Class
