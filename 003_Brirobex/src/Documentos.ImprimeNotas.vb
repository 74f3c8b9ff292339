' Three menu handlers on this form export the open document into another document type: transport
' guides (obra), credit notes or debit notes. Each one writes a log line and stops if the licence
' check fails. It then maps the source type code in lblTipoDoc to a destination type code and
' stores both codes on Principal. Finally it opens Tree_Export_Doc with the "EXPORTA" argument and
' the document code from CodigoTextBox2. The handlers share no state with each other except
' Principal's TpDocOrigem and TpDocDestino.
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    Private Sub GuiaDeTransporteObraToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GuiaDeTransporteObraToolStripMenuItem.Click
        'ESCREVER LOG
        Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Exportar Documento para Guias de Transporte Obra")

        ' A numeric licence result of zero or more means expired, so the handler exits before any
        ' routing state on Principal is changed.
        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The two groups of source codes get different targets; for example, source "5" becomes 9
        ' and source "20" becomes 22. Any code not listed leaves TpDocDestino at whatever value an
        ' earlier export left there.
        Select Case Me.lblTipoDoc.Text
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "33", "34", "45"
                Principal.TpDocDestino = 9
            Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                Principal.TpDocDestino = 22
        End Select

        ' Both type codes are stored on Principal before the child form is created, so they are
        ' already set when it opens.
        Principal.TpDocOrigem = Me.lblTipoDoc.Text
        Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"EXPORTA", Me.CodigoTextBox2.Text}, True, Nothing)
    End Sub


    Private Sub NotasDeCréditoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotasDeCréditoToolStripMenuItem.Click
        'ESCREVER LOG
        Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Exportar Documento para Notas de Crédito")

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Select Case Me.lblTipoDoc.Text
            ' Here 33 and 34 are absent from the first group, so they route to 34 instead of 11.
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "45"
                Principal.TpDocDestino = 11
            ' Only credit notes split out types 33 and 34, sending them to 34.
            Case "33", "34"
                Principal.TpDocDestino = 34
            Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                ' For example, source "20" becomes destination 18.
                Principal.TpDocDestino = 18
        End Select

        Principal.TpDocOrigem = Me.lblTipoDoc.Text
        Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"EXPORTA", Me.CodigoTextBox2.Text}, True, Nothing)
    End Sub

    Private Sub NotasDeDébitoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotasDeDébitoToolStripMenuItem.Click
        'ESCREVER LOG
        Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - Exportar Documento para Notas de Débito")

        If Val(Verifica_Validade_Licensa()) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Source "5" becomes 10 and source "20" becomes 17; unlisted codes keep the previous
        ' TpDocDestino.
        Select Case Me.lblTipoDoc.Text
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "19", "33", "34", "45"
                Principal.TpDocDestino = 10
            Case "14", "15", "16", "17", "18", "20", "21", "22", "23", "24", "25"
                Principal.TpDocDestino = 17
        End Select

        Principal.TpDocOrigem = Me.lblTipoDoc.Text
        Principal.AddChildFormArgs(GetType(Tree_Export_Doc), sender, New Object() {"EXPORTA", Me.CodigoTextBox2.Text}, True, Nothing)
    End Sub

End Class
