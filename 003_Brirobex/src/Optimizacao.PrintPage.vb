' Adds to the Optimizacao form, an Office2007Form, a handler for PrntDoc3's PrintPage event and
' the txtVD text box field.
Partial Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub PrntDoc3_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrntDoc3.PrintPage

    End Sub
    Public WithEvents txtVD As System.Windows.Forms.TextBox
End Class
