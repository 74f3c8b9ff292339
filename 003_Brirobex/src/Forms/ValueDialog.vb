''' <summary>
''' Shared small dialog that asks for one value: a caption, TextBox1 (which the callers read after
''' OK) and OK / Cancelar. With numeric set, OK accepts only a number.
''' </summary>
Public Class ValueDialog
    Inherits DevComponents.DotNetBar.Office2007Form

    Public ReadOnly Label1 As New Label With {.Dock = DockStyle.Top, .Height = 36, .Padding = New Padding(6, 6, 6, 0)}
    Public ReadOnly TextBox1 As New TextBox With {.Dock = DockStyle.Top}
    Protected ReadOnly PainelBotoes As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
    Private WithEvents BtnOK As New Button With {.Text = "OK"}
    Private WithEvents BtnCancelar As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
    Private ReadOnly _numerico As Boolean

    Public Sub New(ByVal titulo As String, ByVal pergunta As String, Optional ByVal valor As String = "", Optional ByVal numerico As Boolean = False)
        _numerico = numerico
        Text = titulo
        Label1.Text = pergunta
        TextBox1.Text = valor
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(380, 100)
        PainelBotoes.Controls.Add(BtnCancelar)
        PainelBotoes.Controls.Add(BtnOK)
        Controls.Add(TextBox1)
        Controls.Add(Label1)
        Controls.Add(PainelBotoes)
        AcceptButton = BtnOK
        CancelButton = BtnCancelar
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        If _numerico AndAlso Not IsNumeric(TextBox1.Text) Then
            BrirobexComponents.MessageBox.Show("Valor inválido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            Exit Sub
        End If
        If Not Aceitar() Then Exit Sub
        DialogResult = DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' Runs on OK before the dialog closes; False keeps it open.
    ''' </summary>
    Protected Overridable Function Aceitar() As Boolean
        Return True
    End Function

End Class
