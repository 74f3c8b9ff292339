''' <summary>
''' Asks the code (TextBox1) and date (MonthCalendar1) of the supplier's own document.
''' </summary>
Public Class CodDataDocFor
    Inherits ValueDialog

    Public ReadOnly MonthCalendar1 As New MonthCalendar With {.MaxSelectionCount = 1}

    Public Sub New()
        MyBase.New("Documento do Fornecedor", "Código do documento do fornecedor :")
        MonthCalendar1.Location = New Point(8, 64)
        Controls.Add(MonthCalendar1)
        ClientSize = New Size(380, 64 + MonthCalendar1.Height + 44)
    End Sub

End Class
