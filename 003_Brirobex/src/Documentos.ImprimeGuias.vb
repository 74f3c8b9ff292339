' Three menu handlers pass the open document to the Tree_Export_Doc form, and each one targets a
' different destination document type. Each handler writes a log line first. It then stops with an
' error message when the licence check fails. Next it picks a destination type from the current
' type in lblTipoDoc. It stores both the destination and the origin type on Principal before it
' opens the form with the "EXPORTA" mode and the code from CodigoTextBox2.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic

Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    Private Sub OrdemDeProduçãoMontagemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrdemDeProduçãoMontagemToolStripMenuItem.Click
        Call Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "Exportar Documento para Ordens de Produção Montagem")

        ' Val turns the check's result into a number, and zero or any positive value counts as
        ' expired, so only a negative result lets the export go on.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Both lists of source types give destination 6 here. A type in neither list leaves
        ' Principal.TpDocDestino at whatever an earlier call set.
        Select Case lblTipoDoc.Text
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "33", "34", "45"
                Principal.TpDocDestino = 6
            Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                Principal.TpDocDestino = 6
        End Select

        ' Origin and destination must both be set on Principal before the child form is opened,
        ' because the handler sets nothing else on Principal.
        Principal.TpDocOrigem = lblTipoDoc.Text
        Call Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"EXPORTA", CodigoTextBox2.Text}, True, Nothing)

    End Sub

    Private Sub GuiaDeRemessaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuiaDeRemessaToolStripMenuItem.Click
        Call Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "Exportar Documento para Guias de Remessa")

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The two lists map to different destinations: for example, type "5" gives 7 and type "14"
        ' gives 16.
        Select Case lblTipoDoc.Text
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "33", "34", "45"
                Principal.TpDocDestino = 7
            Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                Principal.TpDocDestino = 16
        End Select
        Principal.TpDocOrigem = lblTipoDoc.Text
        Call Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"EXPORTA", CodigoTextBox2.Text}, True, Nothing)

    End Sub

    Private Sub GuiaDeTransporteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuiaDeTransporteToolStripMenuItem.Click
        Call Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - " & "Exportar Documento para Guias de Transporte")

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' This uses the same grouping as the other handlers, giving 8 or 22; for example, type
        ' "19" gives 8 and type "20" gives 22.
        Select Case lblTipoDoc.Text
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "33", "34", "45"
                Principal.TpDocDestino = 8
            Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                Principal.TpDocDestino = 22
        End Select

        Principal.TpDocOrigem = lblTipoDoc.Text
        Call Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"EXPORTA", CodigoTextBox2.Text}, True, Nothing)

    End Sub


End Class
