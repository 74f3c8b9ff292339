Partial Class Lotes_Ops

    Public Sub New()
        InitializeComponent()
        ' Lists bound to a relation of another list (parents first): see RelatedBindingSources.
        Follow(Me, LOTES_CBBindingSource, LOTES_LNBindingSource, "FK__LOTES_LN__Cod_Lo__03BB8E22")
    End Sub

End Class
