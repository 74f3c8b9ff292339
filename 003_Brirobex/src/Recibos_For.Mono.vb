Partial Class Recibos_For

    Public Sub New()
        InitializeComponent()
        ' Lists bound to a relation of another list (parents first): see RelatedBindingSources.
        Follow(Me, RECIBOS_FOR_CBBindingSource, RECIBOS_FOR_LNBindingSource, "FK__RECIBOS_L__Codig__68")
        Follow(Me, RECIBOS_CBBindingSource, RECIBOS_LNBindingSource, "FK__RECIBOS_L__Codig__68336F3E")
        BoundControls.Track(Me)
    End Sub

End Class
