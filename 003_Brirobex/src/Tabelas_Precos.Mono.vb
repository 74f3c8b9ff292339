Partial Class Tabelas_Precos

    Public Sub New()
        InitializeComponent()
        ' Lists bound to a relation of another list (parents first): see RelatedBindingSources.
        Follow(Me, TBPRECOS_CBBindingSource, TBPRECOS_LNBindingSource, "FK_TBPRECOS_LN_TBPRECOS_CB")
        Follow(Me, TBPRECOS_CBBindingSource, NEW_TRANSFORM_CBBindingSource, "TBPRECOS_CB_NEW_TRANSFORM_CB")
        Follow(Me, NEW_TRANSFORM_CBBindingSource, NEW_TRANSFORM_LNBindingSource, "NEW_TRANSFORM_CB_NEW_TRANSFORM_LN")
        BoundControls.Track(Me)
        ToolStripTextBoxes.Widen(Me)
    End Sub

End Class
