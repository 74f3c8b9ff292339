' On OK click, runs Apaga_Cria_Vistas then Actualiza under a wait cursor, restoring the default
' cursor afterwards.
Partial Public Class Intrastat
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "Botao Resumo"
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Me.Cursor = Cursors.WaitCursor
        Apaga_Cria_Vistas()
        Actualiza()
        Me.Cursor = Cursors.Default
    End Sub
#End Region


End Class
