Partial Friend Class Optimizacao
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        GpImprime.Visible = False
        GroupBox2.Visible = True
        GroupBox3.Enabled = True
        cmdSaveImage.Enabled = False
        GroupBox1.Enabled = False
    End Sub
    Private Sub btnConfigs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigs.Click

        Dim v_ObjTela As New Linhas_Maquinas
        v_ObjTela.Show()


    End Sub
End Class
