Partial Class Recibos_For

    Public Sub New()
        InitializeComponent()
        ' Lists bound to a relation of another list (parents first): see RelatedBindingSources.
        Follow(Me, RECIBOS_FOR_CBBindingSource, RECIBOS_FOR_LNBindingSource, "FK__RECIBOS_L__Codig__68")
        Follow(Me, RECIBOS_CBBindingSource, RECIBOS_LNBindingSource, "FK__RECIBOS_L__Codig__68336F3E")
        BoundControls.Track(Me)
        ' Mono's DataGridView rebuilds its rows when a fill resets the receipts but, unlike .NET,
        ' raises no DataBindingComplete then: the receipts' state icons are set here after it.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            AddHandler RECIBOS_FOR_CBBindingSource.ListChanged,
                Sub(sender, e)
                    If e.ListChangedType = System.ComponentModel.ListChangedType.Reset Then
                        RECIBOS_FOR_CBDataGridView_DataBindingComplete(RECIBOS_FOR_CBDataGridView, New DataGridViewBindingCompleteEventArgs(e.ListChangedType))
                    End If
                End Sub
        End If
    End Sub

End Class
