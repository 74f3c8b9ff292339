''' <summary>
''' Asks a glass to add by hand to a batch: document, line, width, height and quantity (the
''' caller checks the numbers and writes the LOTES_LN row).
''' </summary>
Public Class InserirVidroLote
    Inherits DevComponents.DotNetBar.Office2007Form

    Public ReadOnly txtDoc As New TextBox
    Public ReadOnly txtLinha As New TextBox
    Public ReadOnly txtLargura As New TextBox
    Public ReadOnly txtAltura As New TextBox
    Public ReadOnly txtQuantidade As New TextBox
    Private WithEvents BtnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
    Private WithEvents BtnCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Inserir Vidro no Lote"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Dim y As Integer = 8
        ' Each label and box pair takes one 28-pixel row, the label 3 pixels lower to line up with
        ' the box text; after the five rows y is 8 + 5 × 28 = 148.
        For Each par As KeyValuePair(Of String, TextBox) In New Dictionary(Of String, TextBox) From {
                {"Documento", txtDoc}, {"Linha", txtLinha}, {"Largura (mm)", txtLargura}, {"Altura (mm)", txtAltura}, {"Quantidade", txtQuantidade}}
            Controls.Add(New Label With {.Text = par.Key, .Location = New Point(8, y + 3), .AutoSize = True})
            par.Value.Location = New Point(110, y)
            par.Value.Width = 160
            Controls.Add(par.Value)
            y += 28
        Next
        ' The buttons sit at y 152, and the client height becomes 148 + 36 = 184, leaving room
        ' below them.
        BtnOK.Location = New Point(114, y + 4)
        BtnCancelar.Location = New Point(195, y + 4)
        Controls.Add(BtnOK)
        Controls.Add(BtnCancelar)
        ClientSize = New Size(280, y + 36)
        ' OK carries DialogResult OK, so Enter or a click closes the dialog with OK without
        ' checking the entries; the caller reads the public boxes and validates them.
        AcceptButton = BtnOK
        CancelButton = BtnCancelar
    End Sub

End Class
