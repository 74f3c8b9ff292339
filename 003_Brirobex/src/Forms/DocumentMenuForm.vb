''' <summary>
''' Shared submenu of document types: one button per type; a click opens Documentos for that type
''' the way Principal's own document buttons do (Principal.TipoDocumento, then AddChildForm).
''' </summary>
Public Class DocumentMenuForm
    Inherits DevComponents.DotNetBar.Office2007Form

    Private ReadOnly Painel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(8)}

    ''' <param name="tipos">Pairs of caption and document type code.</param>
    Public Sub New(ByVal titulo As String, ByVal ParamArray tipos As String())
        Text = titulo
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        For i As Integer = 0 To tipos.Length - 2 Step 2
            Dim botao As New Button With {.Text = tipos(i), .Tag = tipos(i + 1), .Width = 260, .Height = 36}
            AddHandler botao.Click, AddressOf Botao_Click
            Painel.Controls.Add(botao)
        Next
        ClientSize = New Size(280, 16 + (tipos.Length \ 2) * 42)
        Controls.Add(Painel)
    End Sub

    Private Sub Botao_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim botao As Button = CType(sender, Button)
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - Click: " & botao.Text)
        Principal.TipoDocumento = CStr(botao.Tag)
        Principal.ChildDocumentos = Principal.AddChildForm(Of Documentos)(sender, True, sender.ToString & ":" & sender.GetHashCode)
        Close()
    End Sub

End Class
