' Template selection of the shape editor, called when the current template of DataRepeater1 changes
' (Tabelaformas3.Load, .Gravar).
Partial Public Class Tabelaformas3

    ''' <summary>
    ''' Shows the size panel of the current template (Panel&lt;code&gt;, the code being the first
    ''' control of the repeater item) and hides the others, then redraws the preview.
    ''' </summary>
    Private Sub Select_Molde()
        Dim Codigo As String
        Try
            Codigo = DataRepeater1.CurrentItem.Controls.Item(0).Text.Trim
        Catch
            Exit Sub
        End Try

        For Each ctl As Control In PnDados_Mold.Controls
            If TypeOf ctl Is Panel AndAlso ctl.Name.StartsWith("Panel") Then
                ctl.Visible = (ctl.Name = "Panel" & Codigo)
            End If
        Next

        TextaVal()
    End Sub

End Class
