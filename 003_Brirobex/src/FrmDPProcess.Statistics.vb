Imports Brirobex.Model

' Statistics of a down-payment process, written from the callers in _LoadData and _SaveData.
Partial Public Class FrmDPProcess
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A saved process has its counters and amounts recomputed and stored through
    ''' DocumentosController.DownPaymentStatisticsUpdate, the same routine the document issue uses.
    ''' A new process (id 0) has nothing stored yet and shows its zero values. The values panel
    ''' then shows the header's figures.
    ''' </summary>
    Private Function _RefreshStatisticsData() As Boolean

        ' Without a header there is nothing to show, so the labels are left untouched and False is
        ' returned without a log entry or message.
        If IsNothing(_downPaymentHeader) Then Return False

        ' With _id 0 the controller is skipped and the labels show whatever values the header
        ' already holds.
        If _id <> 0 Then
            ' A new controller is built on each call from the configured connection string and the
            ' user shown on Principal.
            Dim controller As New DocumentosController(My.Settings.BrirobexConnectionString, Principal.lblUser.Text)
            ' When the update fails, the labels keep their previous text. The failure is logged,
            ' shown to the user, and False is returned.
            If Not controller.DownPaymentStatisticsUpdate(_downPaymentHeader) Then
                ' The log line reads user, short date, long time, this form's caption and then the
                ' message.
                Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao atualizar estatistica de processo de adiantamento!")
                BrirobexComponents.MessageBox.Show("Erro ao atualizar estatistica de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End If

        ' Five groups get six labels each: down-payment invoices, down-payment credit notes,
        ' invoices, credit notes and payments. Each group shows three counts and three amounts.
        With _downPaymentHeader
            LblValuesDownPaymentInvoiceCount.Text = .DownPaymentInvoiceCount.ToString()
            LblValuesDownPaymentInvoiceNCount.Text = .DownPaymentInvoiceNCount.ToString()
            LblValuesDownPaymentInvoiceACount.Text = .DownPaymentInvoiceACount.ToString()
            ' Amounts use the "0.000" pattern, so they always have three decimals and no digit
            ' grouping. Example: 1234.5 is shown as 1234.500, with the current culture's decimal
            ' separator.
            LblValuesDownPaymentInvoiceAmount.Text = Format(.DownPaymentInvoiceAmount, "0.000")
            LblValuesDownPaymentInvoiceTaxAmount.Text = Format(.DownPaymentInvoiceTaxAmount, "0.000")
            LblValuesDownPaymentInvoiceTotal.Text = Format(.DownPaymentInvoiceTotal, "0.000")
            LblValuesDownPaymentCreditNoteCount.Text = .DownPaymentCreditNoteCount.ToString()
            LblValuesDownPaymentCreditNoteNCount.Text = .DownPaymentCreditNoteNCount.ToString()
            LblValuesDownPaymentCreditNoteACount.Text = .DownPaymentCreditNoteACount.ToString()
            LblValuesDownPaymentCreditNoteAmount.Text = Format(.DownPaymentCreditNoteAmount, "0.000")
            LblValuesDownPaymentCreditNoteTaxAmount.Text = Format(.DownPaymentCreditNoteTaxAmount, "0.000")
            LblValuesDownPaymentCreditNoteTotal.Text = Format(.DownPaymentCreditNoteTotal, "0.000")
            LblValuesInvoiceCount.Text = .InvoiceCount.ToString()
            LblValuesInvoiceNCount.Text = .InvoiceNCount.ToString()
            LblValuesInvoiceACount.Text = .InvoiceACount.ToString()
            LblValuesInvoiceAmount.Text = Format(.InvoiceAmount, "0.000")
            LblValuesInvoiceTaxAmount.Text = Format(.InvoiceTaxAmount, "0.000")
            LblValuesInvoiceTotal.Text = Format(.InvoiceTotal, "0.000")
            LblValuesCreditNoteCount.Text = .CreditNoteCount.ToString()
            LblValuesCreditNoteNCount.Text = .CreditNoteNCount.ToString()
            LblValuesCreditNoteACount.Text = .CreditNoteACount.ToString()
            LblValuesCreditNoteAmount.Text = Format(.CreditNoteAmount, "0.000")
            LblValuesCreditNoteTaxAmount.Text = Format(.CreditNoteTaxAmount, "0.000")
            LblValuesCreditNoteTotal.Text = Format(.CreditNoteTotal, "0.000")
            LblValuesPaymentCount.Text = .PaymentCount.ToString()
            LblValuesPaymentNCount.Text = .PaymentNCount.ToString()
            LblValuesPaymentACount.Text = .PaymentACount.ToString()
            LblValuesPaymentAmount.Text = Format(.PaymentAmount, "0.000")
            LblValuesPaymentTaxAmount.Text = Format(.PaymentTaxAmount, "0.000")
            LblValuesPaymentTotal.Text = Format(.PaymentTotal, "0.000")
        End With

        ' True means the labels now show the header's figures. For a saved process, the stored
        ' statistics were also refreshed first.
        Return True

    End Function

End Class
