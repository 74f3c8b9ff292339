''' <summary>
''' Attaches handlers through Handles clauses to the file button, the four X/Y margin spinners and
''' the move-to-origin checkbox; every handler body is empty, so clicking the button, changing a
''' margin or toggling the checkbox runs no code in this class.
''' </summary>
Public Class ImportShape

    Private Sub BtnFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFile.Click

    End Sub

    Private Sub NumMarginX1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginX1.ValueChanged

    End Sub

    Private Sub NumMarginY1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginY1.ValueChanged

    End Sub

    Private Sub NumMarginX2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginX2.ValueChanged

    End Sub

    Private Sub NumMarginY2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumMarginY2.ValueChanged

    End Sub

    Private Sub ChkMoveToOrigin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMoveToOrigin.CheckedChanged

    End Sub
End Class
