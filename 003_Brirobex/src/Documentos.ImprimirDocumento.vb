' Prints the document shown on the form from two menu handlers that differ only in the log text
' and in passing "SL" or "CL" to Print_Documento. Each handler logs the action, asks a
' Yes/No/Cancel question whose text depends on My.Settings.idioma, and keeps the answer in the
' form-level PrintDetalhe. Unless the answer is Cancel, it branches on the type code in
' lblTipoDoc.Text and calls Print_Documento once. Type "1" then reloads the record selected in
' DOCUMENTO_CBDataGridView and, if it has a down-payment link, loads the linked credit note and
' prints it as type 32. Type "3" may print a second time, depending on Verifica_Impressao_Seccao.
Imports System
Imports BrirobexComponents.MessageBox
Imports BrirobexComponents
Imports Brirobex.Funcoes_Partilhadas
Imports Brirobex.Model
Partial Public Class Documentos
    Inherits System.Windows.Forms.Form

#Region "Imprimir"

    ''' <summary>
    ''' Handles the print option passed to Print_Documento as "SL". Apart from that flag and the log
    ''' text, it runs the same steps as ComLogotipoToolStripMenuItem_Click, so any change here must
    ''' be made in both.
    ''' </summary>
    Private Sub SemLogotipoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SemLogotipoToolStripMenuItem.Click


        ' The log line is built from the user label on Principal, the current date and time, the
        ' form caption, the action and the code in CodigoTextBox2.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Imprimir Documento Sem Logotipo " & CodigoTextBox2.Text)

        ' Only "es-ES" gets a different text; the other four listed cultures share one text. Any
        ' other setting, for example "de-DE", assigns nothing, so msg keeps whatever it held
        ' before this call.
        Select Case My.Settings.idioma

            Case "it-IT"

                msg = "Deseja imprimir o documento com detalhe ?"

            Case "fr-FR"

                msg = "Deseja imprimir o documento com detalhe ?"
            Case "en-EN"

                msg = "Deseja imprimir o documento com detalhe ?"

            Case "pt-PT"


                msg = "Deseja imprimir o documento com detalhe ?"


            Case "es-ES"

                msg = "Quieres imprimir el documento en detalle ?"

        End Select

        ' The dialog result goes into PrintDetalhe, a member of the form rather than a local, so
        ' the answer outlives this handler.
        PrintDetalhe = MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        ' Cancel has the value 2 in DialogResult, so both Yes and No go on to print and only
        ' Cancel prints nothing.
        If PrintDetalhe <> "2" Then


            ' Compares the label text as a string. A code not listed below, such as "26", matches
            ' no branch, and nothing is printed.
            Select Case lblTipoDoc.Text

                Case "1" 'Orçamento


                    ' The quote is printed before the down-payment lookup, so it has already been
                    ' printed even when one of the checks below returns early.
                    Print_Documento("1", "SL")

                    Dim code As String
                    Dim doc As DocumentoCbTable = Nothing
                    Try
                        ' Nrow selects the grid row. An out-of-range row, a missing "CodDoc"
                        ' column or a null cell value all raise an exception, which becomes
                        ' Nothing so that the message below is shown instead.
                        code = DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString ' Adianta o Processo.
                    Catch ex As Exception
                        code = Nothing
                    End Try
                    If IsNothing(code) Then
                        MessageBox.Show("Erro ao obter código de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If

                    ' Reload document
                    doc = New DocumentoCbTable(_modelContext, Nothing, code)
                    ' Loads the stored record by its code. A False result stops the handler before
                    ' DownPaymentBodyID or CodNTCA is read from a record that failed to load.
                    If doc.Refresh = False Then
                        MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If

                    ' Check if document is linked to an advance payment note.
                    If Not IsNothing(doc.DownPaymentBodyID) Then

                        ' This Nothing check has to come before the Trim on the next test, which
                        ' would throw on a null code.
                        If IsNothing(doc.CodNTCA) Then
                            MessageBox.Show("Erro ao obter código de Nota de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If
                        ' A blank or whitespace-only code is caught separately, with its own
                        ' "(vazio)" message, before a second DocumentoCbTable is built from it.
                        If doc.CodNTCA.Trim.Length = 0 Then
                            MessageBox.Show("Erro ao obter código de Nota de Crédito de Adiantamento (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        ' The credit note is loaded with the same model context, and a failed
                        ' Refresh on it ends the handler with its own message.
                        Dim ntca As New DocumentoCbTable(_modelContext, Nothing, doc.CodNTCA)
                        If Not ntca.Refresh Then
                            MessageBox.Show("Erro ao ler Nota de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        ' Passes the type as the Integer 32, while every other call passes a
                        ' string code, and adds the credit note's EntityId2 as the third argument.
                        Print_Documento(32, "SL", ntca.EntityId2)

                    End If

                Case "2" 'encomenda

                    Print_Documento("2", "SL")


                Case "3" 'fatura


                    Print_Documento("3", "SL")
                    ' For invoices, a second call passes Nothing and True and runs only when
                    ' Verifica_Impressao_Seccao returns True. Otherwise a single copy is printed.
                    If Verifica_Impressao_Seccao() Then
                        Print_Documento("3", "SL", Nothing, True)
                    End If


                Case "4" 'Tal-e-qual

                    Print_Documento("4", "SL")

                Case "5" 'Servico

                    Print_Documento("5", "SL")

                Case "6" 'Factura-Recibo

                    Print_Documento("6", "SL")

                Case "7" 'Factura/Guia

                    Print_Documento("7", "SL")

                Case "8" 'Transformação

                    Print_Documento("8", "SL")

                Case "9" 'Nota de Credito

                    Print_Documento("9", "SL")

                Case "10" 'Guia

                    Print_Documento("10", "SL")

                Case "11" 'Fatura Aluguer

                    Print_Documento("11", "SL")

                Case "12" 'Guia Aluguer'

                    Print_Documento("12", "SL")

                Case "13" 'Envio

                    Print_Documento("13", "SL")

                Case "14" ' regularização

                    Print_Documento("14", "SL")

                Case "15" ' Impostos de estado

                    Print_Documento("15", "SL")

                Case "16" ' deducao de transporte

                    Print_Documento("16", "SL")

                Case "17" ' deducao de exportacao

                    Print_Documento("17", "SL")

                Case "18" ' deducao de ferramentas

                    Print_Documento("18", "SL")

                Case "19" ' deducao de porte

                    Print_Documento("19", "SL")

                Case "20" ' deducao de seguros

                    Print_Documento("20", "SL")

                Case "21" ' cheque pos datado

                    Print_Documento("21", "SL")

                Case "22" ' deducao de comissoes

                    Print_Documento("22", "SL")

                Case "23" ' devolução
                    Print_Documento("23", "SL")

                Case "24" ' Deducao de proteção
                    Print_Documento("24", "SL")

                Case "25" ' Fatura com Retenção de IRS
                    Print_Documento("25", "SL")

                Case "33" ' Adiantamento de Cliente Sem IVA
                    Print_Documento("33", "SL")

                Case "34" ' Adiantamento de Cliente com IVA
                    Print_Documento("34", "SL")

                Case "45" ' Fatura Autoliquidação
                    Print_Documento("45", "SL")

            End Select

        End If


    End Sub
    ''' <summary>
    ''' Handles the print option passed to Print_Documento as "CL". Every step matches
    ''' SemLogotipoToolStripMenuItem_Click, including the extra steps for types "1" and "3".
    ''' </summary>
    Private Sub ComLogotipoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComLogotipoToolStripMenuItem.Click

        ' The log entry has the same format as in the other handler, but records the "Com
        ' Logotipo" action.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - " & "Imprimir Documento Com Logotipo " & CodigoTextBox2.Text)
        ' As in the other handler, a culture not listed leaves msg unchanged from its previous
        ' value.
        Select Case My.Settings.idioma

            Case "it-IT"

                msg = "Deseja imprimir o documento com detalhe ?"

            Case "fr-FR"

                msg = "Deseja imprimir o documento com detalhe ?"
            Case "en-EN"

                msg = "Deseja imprimir o documento com detalhe ?"

            Case "pt-PT"


                msg = "Deseja imprimir o documento com detalhe ?"


            Case "es-ES"

                msg = "Quieres imprimir el documento en detalle ?"

        End Select

        PrintDetalhe = MessageBox.Show(msg, Application.ProductName, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        ' Cancel, which is 2 in DialogResult, is the only answer that skips printing.
        If PrintDetalhe <> "2" Then


            Select Case lblTipoDoc.Text

                Case "1" 'Orçamento


                    Print_Documento("1", "CL")

                    Dim code As String
                    Dim doc As DocumentoCbTable = Nothing
                    Try
                        ' Any failure to read the selected row's "CodDoc" cell becomes Nothing,
                        ' and the handler stops with a message.
                        code = DOCUMENTO_CBDataGridView.Rows(Nrow).Cells("CodDoc").Value.ToString ' Adianta o Processo.
                    Catch ex As Exception
                        code = Nothing
                    End Try
                    If IsNothing(code) Then
                        MessageBox.Show("Erro ao obter código de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If

                    ' Reload document
                    doc = New DocumentoCbTable(_modelContext, Nothing, code)
                    ' A failed reload returns before the down-payment fields are read.
                    If doc.Refresh = False Then
                        MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If

                    ' Check if document is linked to an advance payment note.
                    If Not IsNothing(doc.DownPaymentBodyID) Then

                        If IsNothing(doc.CodNTCA) Then
                            MessageBox.Show("Erro ao obter código de Nota de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If
                        ' This runs only after the Nothing check above, so Trim is never called on
                        ' a null code.
                        If doc.CodNTCA.Trim.Length = 0 Then
                            MessageBox.Show("Erro ao obter código de Nota de Crédito de Adiantamento (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        Dim ntca As New DocumentoCbTable(_modelContext, Nothing, doc.CodNTCA)
                        If Not ntca.Refresh Then
                            MessageBox.Show("Erro ao ler Nota de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        ' The credit note prints as type 32 with the "CL" flag and its EntityId2.
                        Print_Documento(32, "CL", ntca.EntityId2)

                    End If

                Case "2" 'encomenda

                    Print_Documento("2", "CL")


                Case "3" 'fatura


                    Print_Documento("3", "CL")
                    ' The second invoice print, flagged True, depends on
                    ' Verifica_Impressao_Seccao.
                    If Verifica_Impressao_Seccao() Then
                        Print_Documento("3", "CL", Nothing, True)
                    End If


                Case "4" 'Tal-e-qual

                    Print_Documento("4", "CL")

                Case "5" 'Servico

                    Print_Documento("5", "CL")

                Case "6" 'Factura-Recibo

                    Print_Documento("6", "CL")

                Case "7" 'Factura/Guia

                    Print_Documento("7", "CL")

                Case "8" 'Transformação

                    Print_Documento("8", "CL")

                Case "9" 'Nota de Credito

                    Print_Documento("9", "CL")

                Case "10" 'Guia

                    Print_Documento("10", "CL")

                Case "11" 'Fatura Aluguer

                    Print_Documento("11", "CL")

                Case "12" 'Guia Aluguer'

                    Print_Documento("12", "CL")

                Case "13" 'Envio

                    Print_Documento("13", "CL")

                Case "14" ' regularização

                    Print_Documento("14", "CL")

                Case "15" ' Impostos de estado

                    Print_Documento("15", "CL")

                Case "16" ' deducao de transporte

                    Print_Documento("16", "CL")

                Case "17" ' deducao de exportacao

                    Print_Documento("17", "CL")

                Case "18" ' deducao de ferramentas

                    Print_Documento("18", "CL")

                Case "19" ' deducao de porte

                    Print_Documento("19", "CL")

                Case "20" ' deducao de seguros

                    Print_Documento("20", "CL")

                Case "21" ' cheque pos datado

                    Print_Documento("21", "CL")

                Case "22" ' deducao de comissoes

                    Print_Documento("22", "CL")

                Case "23" ' devolução
                    Print_Documento("23", "CL")

                Case "24" ' Deducao de proteção
                    Print_Documento("24", "CL")

                Case "25" ' Fatura com Retenção de IRS
                    Print_Documento("25", "CL")

                Case "33" ' Adiantamento de Cliente Sem IVA
                    Print_Documento("33", "CL")

                Case "34" ' Adiantamento de Cliente com IVA
                    Print_Documento("34", "CL")

                Case "45" ' Fatura Autoliquidação
                    Print_Documento("45", "CL")

            End Select

        End If

    End Sub
#End Region


End Class
