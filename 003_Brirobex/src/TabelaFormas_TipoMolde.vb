''' <summary>
''' Lists the MOLDES_CB rows as one 100-by-100 button each. The button shows column 0 as its text,
''' column 1 as its image and column 2 as its tooltip. A click opens Tabelaformas3 through Principal
''' with that button's text, then closes this form.
''' </summary>
Public Class TabelaFormas_TipoMolde

    Private Sub TabelaFormas_TipoMolde_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Logs the user, date, time and window title with the action "FECHAR".
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "FECHAR")
        Principal.Refresh()
    End Sub

    Private Sub TabelaFormas_TipoMolde_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToolStripTextBoxes.Widen(Me)
        Principal.Refresh()
        ' The grid must be filled first, because the loop below reads its rows.
        Me.MOLDES_CBTableAdapter.Fill(Me.BrirobexDataset.MOLDES_CB)

        Dim X As Integer = 3
        Dim Y As Integer = 3


        For i As Integer = 0 To MOLDES_CBDataGridView.RowCount - 1

            Dim btn As New Button

            btn.Name = "Btn_" & i
            ' The sixth button, index 5, is added but cannot be clicked.
            If i = 5 Then
                btn.Enabled = False
            End If

            btn.Width = 100
            btn.Height = 100
            btn.Text = MOLDES_CBDataGridView.Rows(i).Cells(0).Value.ToString

            btn.TextAlign = ContentAlignment.BottomCenter
            btn.FlatStyle = FlatStyle.Standard

            btn.Location = New Point(X, Y)
            btn.Image = MOLDES_CBDataGridView.Rows(i).Cells(1).FormattedValue
            btn.BackgroundImageLayout = ImageLayout.Zoom
            FlowLayoutPanel1.Controls.Add(btn)

            ' help hints
            ToolTip1.AutoPopDelay = 5000
            ToolTip1.InitialDelay = 1000
            ToolTip1.ReshowDelay = 500
            ToolTip1.ShowAlways = True

            ' Set up the ToolTip text for the Button.
            ToolTip1.SetToolTip(btn, MOLDES_CBDataGridView.Rows(i).Cells(2).Value.ToString)

            AddHandler btn.Click, AddressOf ClicaBotao
            X = X + 104

        Next i
    End Sub

    Private Sub ClicaBotao(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim text1 As String = sender.ToString
        ' A Button's ToString gives "System.Windows.Forms.Button, Text: M12", so removing the
        ' prefix leaves "M12".
        text1 = text1.Replace("System.Windows.Forms.Button, Text: ", "")
        Principal.AddChildFormArgs(GetType(Tabelaformas3), sender, New Object() {text1}, True, Nothing)
        ' Closing fires FormClosing, which writes the log entry.
        Me.Close()
    End Sub

End Class
