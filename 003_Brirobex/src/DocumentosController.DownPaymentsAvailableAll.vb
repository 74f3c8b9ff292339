' Runs one SQL query that lists the down-payment headers for a single customer code whose issued
' down-payment invoices can still be linked to an invoice, with a fixed prompt row placed before
' them. Issued 'FTA' body rows are summed per header, leaving out any row that an issued 'NCA' row
' names as its source. Headers are then filtered on status, flags, counters and the customer code.
' The query text and the @CustomerCode parameter go to _modelContext.ExecuteReader. If it reports
' failure, the last exception is logged and Nothing is returned.
Imports Brirobex.Model

Partial Public Class DocumentosController

    ''' <summary>
    ''' Returns a table with the columns ID, TaxCode, TaxExemptionCode, Amount and Summary, or
    ''' Nothing when the query fails, so callers must check for Nothing before binding the result.
    ''' </summary>
    Public Function DownPaymentsAvailableAll(clientCode As String) As DataTable
        ' ExecuteReader fills this flag through its third argument, and the code reads it after
        ' the call to choose between returning the table and logging.
        Dim success As Boolean
        Dim result As DataTable
        Dim SQL As String = String.Empty

        ' Each key carries the parameter's name, type and size, and its value is what gets bound,
        ' so the query text holds only the @CustomerCode placeholder and never the raw customer
        ' code.
        Dim parameters As New Dictionary(Of SqlClient.SqlParameter, Object)

        ' Select command
        SQL += "SELECT " & vbNewLine
        ' This first SELECT of the UNION sets the result column names. Its row has ID 0 and
        ' carries the prompt text, so it sorts ahead of every header whose ID is above zero.
        SQL += "0 AS ID " & vbNewLine
        SQL += ",'' AS TaxCode " & vbNewLine
        SQL += ",'' AS TaxExemptionCode " & vbNewLine
        SQL += ",0 AS Amount " & vbNewLine
        SQL += ", 'Associar Fatura a Processo de Adiantamento?' AS Summary " & vbNewLine
        SQL += "UNION ALL " & vbNewLine
        SQL += "SELECT " & vbNewLine
        SQL += "dphSummary.ID " & vbNewLine
        SQL += ",dphSummary.TaxCode " & vbNewLine
        SQL += ",dphSummary.TaxExemptionCode " & vbNewLine
        SQL += ",dphSummary.Amount " & vbNewLine
        ' Builds the display text from the summed body values and the header code and name. For
        ' example, Amount 100.00, TaxAmount 23.00, Total 123.00, Code 7 and Name X give "100.00 -
        ' 23.00 - 123.00 -  | 7 - X". Under SQL Server's default settings, a NULL in any part
        ' turns the whole text into NULL.
        SQL += ",CAST(dphSummary.Amount AS VARCHAR(15)) + ' - ' + CAST(dphSummary.TaxAmount AS VARCHAR(15)) + ' - ' + CAST(dphSummary.Total AS VARCHAR(15)) + ' - ' + ' | ' + CAST(dphSummary.Code AS VARCHAR(10)) + ' - ' + dphSummary.Name AS 'Summary' " & vbNewLine
        SQL += "FROM" & vbNewLine
        SQL += "(" & vbNewLine
        ' This derived table exposes many header columns, but the outer SELECT reads only ID,
        ' TaxCode, TaxExemptionCode, Code and Name, plus the summed Amount, TaxAmount and Total.
        SQL += "SELECT " & vbNewLine
        SQL += "    dph.ID " & vbNewLine
        SQL += "    ,dph.Code " & vbNewLine
        SQL += "    ,dph.Name " & vbNewLine
        SQL += "    ,dph.Description " & vbNewLine
        SQL += "    ,dph.BeginDate " & vbNewLine
        SQL += "    ,dph.EndDate " & vbNewLine
        SQL += "    ,dph.CurrencyID " & vbNewLine
        SQL += "    ,dph.CurrencyName " & vbNewLine
        SQL += "    ,dph.SellerID " & vbNewLine
        SQL += "    ,dph.SellerCode " & vbNewLine
        SQL += "    ,dph.SellerName " & vbNewLine
        SQL += "    ,dph.ZoneID " & vbNewLine
        SQL += "    ,dph.ZoneName " & vbNewLine
        SQL += "    ,dph.ConstructionID " & vbNewLine
        SQL += "    ,dph.ConstructionCode " & vbNewLine
        SQL += "    ,dph.ConstructionName " & vbNewLine
        SQL += "    ,dph.TaxID " & vbNewLine
        SQL += "    ,dph.TaxCode " & vbNewLine
        SQL += "    ,dph.TaxName " & vbNewLine
        SQL += "    ,dph.TaxExemptionID " & vbNewLine
        SQL += "    ,dph.TaxExemptionCode " & vbNewLine
        SQL += "    ,dph.TaxExemptionDescription " & vbNewLine
        SQL += "    ,dph.CustomerID " & vbNewLine
        SQL += "    ,dph.CustomerCode " & vbNewLine
        SQL += "    ,dph.CustomerName " & vbNewLine
        SQL += "    ,dph.CustomerAddress " & vbNewLine
        SQL += "    ,dph.CustomerCity " & vbNewLine
        SQL += "    ,dph.CustomerPostalCode " & vbNewLine
        SQL += "    ,dph.CustomerRegion " & vbNewLine
        SQL += "    ,dph.CustomerCountryID " & vbNewLine
        SQL += "    ,dph.CustomerCountryCode " & vbNewLine
        SQL += "    ,dph.DownPaymentInvoiceCount " & vbNewLine
        SQL += "    ,dph.DownPaymentCreditNoteCount " & vbNewLine
        SQL += "    ,dph.InvoiceCount " & vbNewLine
        SQL += "    ,dph.CreditNoteCount " & vbNewLine
        SQL += "    ,dph.PaymentCount " & vbNewLine
        SQL += "    ,dph.DownPaymentInvoiceNCount " & vbNewLine
        SQL += "    ,dph.DownPaymentCreditNoteNCount " & vbNewLine
        SQL += "    ,dph.InvoiceNCount " & vbNewLine
        SQL += "    ,dph.CreditNoteNCount " & vbNewLine
        SQL += "    ,dph.PaymentNCount " & vbNewLine
        SQL += "    ,dph.DownPaymentInvoiceACount " & vbNewLine
        SQL += "    ,dph.DownPaymentCreditNoteACount " & vbNewLine
        SQL += "    ,dph.InvoiceACount " & vbNewLine
        SQL += "    ,dph.CreditNoteACount " & vbNewLine
        SQL += "    ,dph.PaymentACount " & vbNewLine
        SQL += "    ,dph.DownPaymentInvoiceTaxAmount " & vbNewLine
        SQL += "    ,dph.DownPaymentCreditNoteTaxAmount " & vbNewLine
        SQL += "    ,dph.InvoiceTaxAmount " & vbNewLine
        SQL += "    ,dph.CreditNoteTaxAmount " & vbNewLine
        SQL += "    ,dph.PaymentTaxAmount " & vbNewLine
        SQL += "    ,dph.DownPaymentInvoiceAmount " & vbNewLine
        SQL += "    ,dph.DownPaymentCreditNoteAmount " & vbNewLine
        SQL += "    ,dph.InvoiceAmount " & vbNewLine
        SQL += "    ,dph.CreditNoteAmount " & vbNewLine
        SQL += "    ,dph.PaymentAmount " & vbNewLine
        SQL += "    ,dph.DownPaymentInvoiceTotal " & vbNewLine
        SQL += "    ,dph.DownPaymentCreditNoteTotal " & vbNewLine
        SQL += "    ,dph.InvoiceTotal " & vbNewLine
        SQL += "    ,dph.CreditNoteTotal " & vbNewLine
        SQL += "    ,dph.PaymentTotal " & vbNewLine
        SQL += "    ,dph.Comments " & vbNewLine
        SQL += "    ,dph.Status " & vbNewLine
        SQL += "    ,dph.IsActive " & vbNewLine
        SQL += "    ,dph.IsDeleted " & vbNewLine
        SQL += "    ,dph.CreatedAt " & vbNewLine
        SQL += "    ,dph.CreatedBy " & vbNewLine
        SQL += "    ,dph.UpdatedAt " & vbNewLine
        SQL += "    ,dph.UpdatedBy " & vbNewLine
        SQL += "    ,dph.DeletedAt " & vbNewLine
        SQL += "    ,dph.DeletedBy " & vbNewLine
        ' These four columns come from the per-header aggregate of body rows, not from the
        ' header's own counters or totals.
        SQL += "    ,dpbSummary.IssueDate" & vbNewLine
        SQL += "    ,dpbSummary.Amount" & vbNewLine
        SQL += "    ,dpbSummary.TaxAmount" & vbNewLine
        SQL += "    ,dpbSummary.Total" & vbNewLine
        SQL += "FROM DownPaymentHeader dph" & vbNewLine
        ' The outer WHERE compares dpbSummary.IssueDate, and that comparison is never true for
        ' NULL. As a result, headers with no qualifying body rows are dropped, just as an inner
        ' join would drop them.
        SQL += "LEFT OUTER JOIN " & vbNewLine
        SQL += "(" & vbNewLine
        SQL += "    SELECT " & vbNewLine
        SQL += "        dt.HeaderID" & vbNewLine
        ' MAX takes the latest issue date among the header's qualifying invoices, while the SUMs
        ' add up all of their amounts.
        SQL += "        ,MAX(dt.IssueDate) AS IssueDate" & vbNewLine
        SQL += "        ,SUM(dt.Amount) AS Amount" & vbNewLine
        SQL += "        ,SUM(dt.TaxAmount) AS TaxAmount" & vbNewLine
        SQL += "        ,SUM(dt.Total) AS Total" & vbNewLine
        SQL += "    FROM " & vbNewLine
        SQL += "    (" & vbNewLine
        SQL += "        SELECT " & vbNewLine
        SQL += "            dpb.ID" & vbNewLine
        SQL += "            ,dpb.HeaderID" & vbNewLine
        SQL += "            ,dpb.IsIssued" & vbNewLine
        SQL += "            ,dpb.Status" & vbNewLine
        SQL += "            ,dpb.IsActive" & vbNewLine
        SQL += "            ,dpb.IsDeleted" & vbNewLine
        SQL += "            ,dpb.Type" & vbNewLine
        SQL += "            ,dpb.IssueDate" & vbNewLine
        SQL += "            ,dpb.Amount" & vbNewLine
        SQL += "            ,dpb.TaxAmount" & vbNewLine
        SQL += "            ,dpb.Total" & vbNewLine
        SQL += "        FROM DownPaymentBody dpb" & vbNewLine
        SQL += "        WHERE " & vbNewLine
        ' A body row counts only if it is issued, not in status 'A', active, not deleted and of
        ' type 'FTA'.
        SQL += "            dpb.IsIssued = 1" & vbNewLine
        SQL += "            AND dpb.Status <> 'A'" & vbNewLine
        SQL += "            AND dpb.IsActive = 1" & vbNewLine
        SQL += "            AND dpb.IsDeleted = 0" & vbNewLine
        SQL += "            AND dpb.Type = 'FTA'" & vbNewLine
        ' Removes invoices that an issued, active credit note of type 'NCA' already points at
        ' through SourceDocumentID.
        SQL += "            AND dpb.DocumentID NOT IN " & vbNewLine
        SQL += "            (" & vbNewLine
        SQL += "                SELECT " & vbNewLine
        ' Here the inner alias dpb hides the outer one, so these columns belong to the credit-note
        ' rows.
        SQL += "                    dpb.SourceDocumentID" & vbNewLine
        SQL += "                FROM DownPaymentBody dpb" & vbNewLine
        SQL += "                WHERE " & vbNewLine
        SQL += "                    dpb.IsIssued = 1" & vbNewLine
        SQL += "                    AND dpb.Status <> 'A'" & vbNewLine
        SQL += "                    AND dpb.IsActive = 1" & vbNewLine
        SQL += "                    AND dpb.IsDeleted = 0" & vbNewLine
        SQL += "                    AND dpb.Type = 'NCA'" & vbNewLine
        ' This check is needed because NOT IN against a list that holds a NULL matches no row,
        ' which would empty the whole result.
        SQL += "                    AND dpb.SourceDocumentID IS NOT NULL" & vbNewLine
        SQL += "            )" & vbNewLine
        SQL += "    ) dt" & vbNewLine
        SQL += "    GROUP BY " & vbNewLine
        SQL += "        dt.HeaderID" & vbNewLine
        SQL += ") dpbSummary" & vbNewLine
        SQL += "ON dph.ID = dpbSummary.HeaderID" & vbNewLine
        SQL += "WHERE " & vbNewLine
        ' GETDATE is the database server's clock, so a header whose latest invoice is dated now or
        ' later stays out until that time has passed.
        SQL += "    dpbSummary.IssueDate < GETDATE()" & vbNewLine
        SQL += "    AND dph.Status = 'N' " & vbNewLine
        SQL += "    AND dph.IsActive = 1 " & vbNewLine
        SQL += "    AND dph.IsDeleted = 0 " & vbNewLine
        ' Keeps headers with at least one counted down-payment invoice and no counted down-payment
        ' credit note.
        SQL += "    AND dph.DownPaymentInvoiceNCount > 0" & vbNewLine
        SQL += "    AND dph.DownPaymentCreditNoteNCount = 0" & vbNewLine
        SQL += "    AND dph.CustomerCode = @CustomerCode " & vbNewLine
        SQL += ") dphSummary" & vbNewLine
        ' This ORDER BY applies to the whole UNION, so it places the prompt row and the headers
        ' together in ascending ID order.
        SQL += "ORDER BY ID ASC"

        ' The customer code is sent as a VarChar of size ten.
        parameters.Add(New SqlClient.SqlParameter("@CustomerCode", SqlDbType.VarChar, 10), clientCode)

        result = _modelContext.ExecuteReader(SQL, parameters, success)

        If Not success Then

            ' Logs the exception that _modelContext kept from the failed call before the method
            ' returns Nothing.
            _modelContext.LogException(_modelContext.LastException)

            Return Nothing

        Else

            Return result

        End If

    End Function

End Class
