' Handles three actions on the documents form: opening the optimisation form for the current
' budget, and subdividing or de-multiplying a document line. Each action first checks the licence.
' The two line actions also require that the document is not issued. They then reload the selected
' line and refuse lines linked to a grouped external-code header. Only after these checks do they
' log and hand off to Sub_Dividir_Linha or Desmultiplicar_Linha.
Imports Brirobex.Model


Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Logs the request before any check, so refused attempts are logged too. It then applies the
    ''' licence gate and the permission gate before opening Optimiza_ORC as a child form.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click

        Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Optimiza Orçamento " & CodigoTextBox2.Text)

        ' Any non-negative number from Verifica_Validade_Licensa counts as expired. For example,
        ' "0" blocks and "-3" passes. Val gives 0 for non-numeric text, so such text also blocks.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If GetPermitirOptimizacoes() = True Then
            ' The budget code from CodigoTextBox2 is passed as the only element of the argument
            ' array.
            Principal.AddChildFormArgs(GetType(Optimiza_ORC), sender, New Object() {CodigoTextBox2.Text}, True, Nothing)
        Else
            ' The refusal text is picked by the configured language, and only es-ES has its own
            ' wording.
            Select Case My.Settings.idioma
                Case "it-IT"
                    msg = "Não tem permitissões para usar o módulo de optimização!"
                Case "fr-FR"
                    msg = "Não tem permitissões para usar o módulo de optimização!"
                Case "en-EN"
                    msg = "Não tem permitissões para usar o módulo de optimização!"
                Case "pt-PT"
                    msg = "Não tem permitissões para usar o módulo de optimização!"
                Case "es-ES"
                    msg = "No se le permite utilizar el módulo de optimización!"
            End Select

            BrirobexComponents.MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
    End Sub

    Private Sub SubDividirLinhaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubDividirLinhaToolStripMenuItem.Click
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Line edits go ahead only while the document in Codigo_AutoTextBox is not issued.
        ' Otherwise the click does nothing and shows no message.
        If Not isDocumentIssued(CLng(Codigo_AutoTextBox.Text)) Then
            ' An empty selected-line box gives line id 0 instead of a conversion error.
            Dim codigoLn As Long = If(Codigo_AutoTextBox2.Text.Trim.Length > 0, CLng(Codigo_AutoTextBox2.Text.Trim), 0)

            ' Reloads the line through the model context, so the grouping check uses stored data
            ' rather than form values.
            Dim documentoLn As New DocumentoLnTable(_modelContext, codigoLn, Nothing)
            If Not documentoLn.Refresh Then
                BrirobexComponents.MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If


            ' A null header id means the line is not grouped, and 0 also passes. A positive id
            ' blocks with a warning. A negative id exits without any message.
            If Not IsNothing(documentoLn.GroupedExternalCodeHeaderId) Then
                Select Case documentoLn.GroupedExternalCodeHeaderId.Value
                    Case 0
                    Case Is > 0
                        BrirobexComponents.MessageBox.Show("Não pode subdividir linhas de códigos externos agrupados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    Case Else
                        Exit Sub
                End Select
            End If


            ' Logging happens only after every check passes, unlike the optimisation handler,
            ' which logs first.
            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Sub-Dividir Linha Documento " & CodigoTextBox2.Text)
            Call Sub_Dividir_Linha()
        End If

    End Sub

    ''' <summary>
    ''' Runs the same gate sequence as the subdivide handler. Only the warning text, the log text
    ''' and the final routine differ.
    ''' </summary>
    Private Sub DesmultiplicarLinhaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesmultiplicarLinhaToolStripMenuItem.Click
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        If Not isDocumentIssued(CLng(Codigo_AutoTextBox.Text)) Then
            Dim codigoLn As Long = If(Codigo_AutoTextBox2.Text.Trim.Length > 0, CLng(Codigo_AutoTextBox2.Text.Trim), 0)

            Dim documentoLn As New DocumentoLnTable(_modelContext, codigoLn, Nothing)
            If Not documentoLn.Refresh Then
                BrirobexComponents.MessageBox.Show("Erro ao ler linha de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If Not IsNothing(documentoLn.GroupedExternalCodeHeaderId) Then
                Select Case documentoLn.GroupedExternalCodeHeaderId.Value
                    Case 0
                    Case Is > 0
                        BrirobexComponents.MessageBox.Show("Não pode desmultiplicar linhas de códigos externos agrupados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    Case Else
                        Exit Sub
                End Select
            End If

            Call Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Desmultiplicar Linha Documento " & CodigoTextBox2.Text)
            Call Desmultiplicar_Linha()
        End If
    End Sub
End Class
