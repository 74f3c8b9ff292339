''' <summary>
''' Settings of the cutting view (fmOptiview): what it shows, its colours, the sheet advance and
''' the pedal, kept in My.Settings.
''' </summary>
Public Class ConfigView
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each name is read from My.Settings by indexer, so it must be an existing setting. The
    ''' runtime type of the value picks the editor, and the label shows the name with its
    ''' underscores as spaces.
    ''' </summary>
    Private Shared ReadOnly Nomes As String() = {"Mostra_Medidas", "Mostra_Posicao", "Mostra_Numeracao", "MostraQtd", "MostraFimPedido", "Avanco_Chapa",
        "Cor_Vidro_Inicio", "Cor_Vidro_Fim", "Cor_Desp_Inicio", "Cor_Desp_Fim", "Cor_OF", "Cor_Medidas", "Cor_Contador",
        "UsaPedal", "Opti_Pedal_Left", "Opti_Pedal_Right"}
    Private ReadOnly Painel As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .AutoScroll = True}
    Private ReadOnly Valores As New Dictionary(Of String, Control)
    Private WithEvents BtnOK As New Button With {.Text = "OK", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "Configurações de Visualização"
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(400, 560)
        For Each nome As String In Nomes
            Dim valor As Object = My.Settings(nome)
            Dim c As Control
            If TypeOf valor Is Boolean Then
                ' A Color setting gets a button painted in that colour. Clicking it opens a
                ' ColorDialog seeded with the button's current colour, and only OK repaints the
                ' button.
                c = New CheckBox With {.Checked = CBool(valor)}
            ElseIf TypeOf valor Is Color Then
                Dim b As New Button With {.BackColor = CType(valor, Color), .Width = 60}
                AddHandler b.Click, Sub()
                                        Using d As New ColorDialog With {.Color = b.BackColor}
                                            If d.ShowDialog() = DialogResult.OK Then b.BackColor = d.Color
                                        End Using
                                    End Sub
                c = b
            Else
                ' Any other type is edited as text, starting from Convert.ToString of the stored
                ' value.
                c = New TextBox With {.Text = Convert.ToString(valor), .Width = 160}
            End If
            Painel.Controls.Add(New Label With {.Text = nome.Replace("_", " "), .AutoSize = True})
            Painel.Controls.Add(c)
            ' Valores is keyed by setting name, so a name repeated in Nomes would make
            ' Dictionary.Add throw.
            Valores.Add(nome, c)
        Next
        Controls.Add(Painel)
        Controls.Add(BtnOK)
    End Sub

    ''' <summary>
    ''' Nothing is written to My.Settings before OK, so closing the window any other way leaves the
    ''' settings as they were.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        For Each par As KeyValuePair(Of String, Control) In Valores
            ' The editor's type decides what goes back: the check state, the button's back colour,
            ' or the box's text as a string.
            If TypeOf par.Value Is CheckBox Then
                My.Settings(par.Key) = CType(par.Value, CheckBox).Checked
            ElseIf TypeOf par.Value Is Button Then
                My.Settings(par.Key) = par.Value.BackColor
            Else
                My.Settings(par.Key) = par.Value.Text
            End If
        Next
        ' Save persists the assigned values. Without it they would last only for this run.
        My.Settings.Save()
        DialogResult = DialogResult.OK
        Close()
    End Sub

End Class
