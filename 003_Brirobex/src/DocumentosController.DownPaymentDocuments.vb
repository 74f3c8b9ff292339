' Records an issued invoice or credit note against a down-payment header, then recomputes that
' header's statistics. _EmitirDocumentoCreateDownPaymentBody builds and saves a body row from the
' document's identity and amounts. It then links the document back to the header and the new body
' by saving only those three columns. DownPaymentStatisticsUpdate fills the header's period dates,
' counts, tax amounts, net amounts and gross totals from its own Get methods, then writes them in
' one column-limited save. Both report failure by returning False, not by throwing.
Imports System.Transactions
Imports Brirobex.DXF
Imports Brirobex.Model
Imports Brirobex.Reports
Imports BSE.Windows.Forms
Imports System.Net.Mail
Imports Brirobex.Utilities

Partial Public Class DocumentosController
    '''''''''''''''''''''''''''''''''''''''''
    'DownPayment Documents'
    '''''''''''''''''''''''''''''''''''''''''
    Private Function _EmitirDocumentoCreateDownPaymentBody(ByVal documentoCb As DocumentoCbTable, ByVal downPaymentHeader As DownPaymentHeaderTable, ByVal serverDate As Date) As Boolean
        ' Sai se não foi passado um documento ou o header do documento não existe.
        If IsNothing(documentoCb) Or IsNothing(downPaymentHeader) Then Return False
        ' Cria o Body do Down Payment
        Dim downPaymentBody As New DownPaymentBodyTable(_modelContext, Nothing, Nothing)
        ' Init runs before any field is set, so each assignment below applies on top of whatever
        ' it prepares.
        downPaymentBody.Init()
        downPaymentBody.HeaderID = downPaymentHeader.ID
        downPaymentBody.HeaderCode = downPaymentHeader.Code
        ' Tipo_Doc 1 becomes "FT", and every other value becomes "NC". For example, Tipo_Doc = 3
        ' gives "NC".
        downPaymentBody.Type = If(documentoCb.Tipo_Doc = 1, "FT", "NC")
        downPaymentBody.DocumentID = documentoCb.Codigo_Auto
        ' The payment and source-document links stay empty because the body is built only from the
        ' issued document.
        downPaymentBody.PaymentID = Nothing
        downPaymentBody.SourceDocumentID = Nothing
        downPaymentBody.SourceDocumentCode = Nothing
        downPaymentBody.DocumentCode = documentoCb.Codigo
        ' These amounts and the issue date are read with .Value, so a document missing any of them
        ' throws here instead of returning False.
        downPaymentBody.TaxAmount = documentoCb.ValorIva.Value
        downPaymentBody.Amount = documentoCb.ValorTotal.Value
        downPaymentBody.Total = documentoCb.GrandTotal3D.Value
        downPaymentBody.IsIssued = True
        downPaymentBody.IssueDate = documentoCb.DataEmissao.Value
        downPaymentBody.Comments = documentoCb.Observacoes
        downPaymentBody.Status = documentoCb.InvoiceStatus
        downPaymentBody.IsActive = True
        downPaymentBody.IsDeleted = False
        downPaymentBody.CreatedAt = serverDate
        ' The creator is whatever user name the Principal form's label currently shows.
        downPaymentBody.CreatedBy = Principal.lblUser.Text
        downPaymentBody.UpdatedAt = Nothing
        downPaymentBody.UpdatedBy = Nothing
        downPaymentBody.DeletedAt = Nothing
        downPaymentBody.DeletedBy = Nothing
        ' If this save fails, the document has not been touched yet.
        If downPaymentBody.Save() = False Then Return False

        ' Atualiza o documento cb para incluir o ID do DownPayment.
        documentoCb.DownPaymentHeaderID = downPaymentBody.HeaderID
        ' The header fields are copied from the body, not from downPaymentHeader directly, so the
        ' document matches exactly what was saved. The body's ID is read only after its save
        ' succeeded.
        documentoCb.DownPaymentHeaderCode = downPaymentBody.HeaderCode
        documentoCb.DownPaymentBodyID = downPaymentBody.ID
        ' Only the three link columns are written. A False here leaves the body row already saved
        ' without the document pointing to it.
        If documentoCb.Save("DownPaymentHeaderID", "DownPaymentHeaderCode", "DownPaymentBodyID") = False Then Return False
        ' Clearing the local reference only releases it; the saved row is unaffected.
        downPaymentBody = Nothing

        Return True
    End Function
    ''' <summary>
    ''' Properties are assigned on the passed header as each value is computed. An early return
    ''' therefore leaves the earlier fields changed in memory but unsaved.
    ''' </summary>
    Function DownPaymentStatisticsUpdate(ByRef downPaymentHeader As DownPaymentHeaderTable) As Boolean
        With downPaymentHeader
            ' Calcula o mês que o downPayment se refere
            .BeginDate = .GetBeginDate()
            If IsNothing(.BeginDate) Then Return False
            .EndDate = .GetEndDate()
            If IsNothing(.EndDate) Then Return False

            ' Each Get returns -1 to signal failure, and the check after each one stops at the
            ' first failure. For example, if GetInvoiceCount returns -1, the two down-payment
            ' counts already hold new values and the rest keep their old ones.
            .DownPaymentInvoiceCount = .GetDownPaymentInvoiceCount()
            If .DownPaymentInvoiceCount = -1 Then Return False
            .DownPaymentCreditNoteCount = .GetDownPaymentCreditNoteCount()
            If .DownPaymentCreditNoteCount = -1 Then Return False
            .InvoiceCount = .GetInvoiceCount()
            If .InvoiceCount = -1 Then Return False
            .CreditNoteCount = .GetCreditNoteCount()
            If .CreditNoteCount = -1 Then Return False
            .PaymentCount = .GetPaymentCount()
            If .PaymentCount = -1 Then Return False

            ' The same five categories are counted again for the N variant and then for the A
            ' variant, each with the same -1 check.
            .DownPaymentInvoiceNCount = .GetDownPaymentInvoiceNCount()
            If .DownPaymentInvoiceNCount = -1 Then Return False
            .DownPaymentCreditNoteNCount = .GetDownPaymentCreditNoteNCount()
            If .DownPaymentCreditNoteNCount = -1 Then Return False
            .InvoiceNCount = .GetInvoiceNCount()
            If .InvoiceNCount = -1 Then Return False
            .CreditNoteNCount = .GetCreditNoteNCount()
            If .CreditNoteNCount = -1 Then Return False
            .PaymentNCount = .GetPaymentNCount()
            If .PaymentNCount = -1 Then Return False

            .DownPaymentInvoiceACount = .GetDownPaymentInvoiceACount()
            If .DownPaymentInvoiceACount = -1 Then Return False
            .DownPaymentCreditNoteACount = .GetDownPaymentCreditNoteACount()
            If .DownPaymentCreditNoteACount = -1 Then Return False
            .InvoiceACount = .GetInvoiceACount()
            If .InvoiceACount = -1 Then Return False
            .CreditNoteACount = .GetCreditNoteACount()
            If .CreditNoteACount = -1 Then Return False
            .PaymentACount = .GetPaymentACount()
            If .PaymentACount = -1 Then Return False

            ' Calcula os valores de IVA.
            .DownPaymentInvoiceTaxAmount = .GetDownPaymentInvoiceTaxAmount()
            If .DownPaymentInvoiceTaxAmount = -1 Then Return False
            .DownPaymentCreditNoteTaxAmount = .GetDownPaymentCreditNoteTaxAmount()
            If .DownPaymentCreditNoteTaxAmount = -1 Then Return False
            .InvoiceTaxAmount = .GetInvoiceTaxAmount()
            If .InvoiceTaxAmount = -1 Then Return False
            .CreditNoteTaxAmount = .GetCreditNoteTaxAmount()
            If .CreditNoteTaxAmount = -1 Then Return False
            .PaymentTaxAmount = .GetPaymentTaxAmount()
            If .PaymentTaxAmount = -1 Then Return False

            ' Calcula os totais sem IVA.
            .DownPaymentInvoiceAmount = .GetDownPaymentInvoiceAmount()
            If .DownPaymentInvoiceAmount = -1 Then Return False
            .DownPaymentCreditNoteAmount = .GetDownPaymentCreditNoteAmount()
            If .DownPaymentCreditNoteAmount = -1 Then Return False
            .InvoiceAmount = .GetInvoiceAmount()
            If .InvoiceAmount = -1 Then Return False
            .CreditNoteAmount = .GetCreditNoteAmount()
            If .CreditNoteAmount = -1 Then Return False
            .PaymentAmount = .GetPaymentAmount()
            If .PaymentAmount = -1 Then Return False

            ' Calcula os totais com IVA.

            .DownPaymentInvoiceTotal = .GetDownPaymentInvoiceTotal()
            If .DownPaymentInvoiceTotal = -1 Then Return False
            .DownPaymentCreditNoteTotal = .GetDownPaymentCreditNoteTotal()
            If .DownPaymentCreditNoteTotal = -1 Then Return False
            .InvoiceTotal = .GetInvoiceTotal()
            If .InvoiceTotal = -1 Then Return False
            .CreditNoteTotal = .GetCreditNoteTotal()
            If .CreditNoteTotal = -1 Then Return False
            .PaymentTotal = .GetPaymentTotal()
            If .PaymentTotal = -1 Then Return False
            ' Guarda as estatísticas.

            If .Save("BeginDate",
                                "EndDate",
                                "DownPaymentInvoiceCount",
                                "DownPaymentCreditNoteCount",
                                "InvoiceCount",
                                "CreditNoteCount",
                                "PaymentCount",
                                "DownPaymentInvoiceNCount",
                                "DownPaymentCreditNoteNCount",
                                "InvoiceNCount",
                                "CreditNoteNCount",
                                "PaymentNCount",
                                "DownPaymentInvoiceACount",
                                "DownPaymentCreditNoteACount",
                                "InvoiceACount",
                                "CreditNoteACount",
                                "PaymentACount",
                                "DownPaymentInvoiceTaxAmount",
                                "DownPaymentCreditNoteTaxAmount",
                                "InvoiceTaxAmount",
                                "CreditNoteTaxAmount",
                                "PaymentTaxAmount",
                                "DownPaymentInvoiceAmount",
                                "DownPaymentCreditNoteAmount",
                                "InvoiceAmount",
                                "CreditNoteAmount",
                                "PaymentAmount",
                                "DownPaymentInvoiceTotal",
                                "DownPaymentCreditNoteTotal",
                                "InvoiceTotal",
                                "CreditNoteTotal",
                                "PaymentTotal") = False Then
                ' Only a failed save is logged, using the context's last recorded exception.
                ' Failures from the Get methods return False without logging.
                _modelContext.LogException(_modelContext.LastException)
                Return False
            End If

        End With

        ' True is reached only after all 32 listed columns were saved together.
        Return True
    End Function


End Class
