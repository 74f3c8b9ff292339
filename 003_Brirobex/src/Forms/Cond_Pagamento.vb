''' <summary>
''' Condições de pagamento (prazos e percentagens): the COND_PAGAMENTO table in the shared code-table editor.
''' </summary>
Public Class Cond_Pagamento
    Inherits CodeTableForm

    Public Sub New()
        MyBase.New("Condições de Pagamento", "COND_PAGAMENTO", "Codigo", False)
    End Sub

End Class
