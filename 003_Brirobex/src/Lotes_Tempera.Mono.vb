Partial Class Lotes_Tempera

    Public Sub New()
        InitializeComponent()
        ' Lists bound to a relation of another list (parents first): see RelatedBindingSources.
        Follow(Me, Lotes_Tempera_CBBindingSource, Lotes_Tempera_LNBindingSource, "FK_Lotes_Tempera_LN_Lotes_Tempera_CB")
    End Sub

End Class
