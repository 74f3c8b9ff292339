' Loads a sales document header by id and checks that it is complete, not yet issued, in normal
' status, not exported, and has non-negative amounts. It then totals its line values per tax key,
' which is the tax type plus an optional "@" exemption code. Next it queries down-payment
' processes for the given customer and the document's currency whose issued down-payment invoices
' fit within the document's amounts. Processes whose tax key is missing from the document, or
' whose amount exceeds the document's total for that key, are removed. Every validation failure
' shows a message box and returns Nothing, and a failed query is logged and also returns Nothing.
Imports Brirobex.Model
Imports System.Data.SqlClient
Imports BrirobexComponents

Partial Public Class DocumentosController

    ''' <summary>
    ''' Returns the candidate processes, with a fixed prompt row of ID 0 placed first. clientCode
    ''' filters the query's CustomerCode, while the header's own Cod_Cliente is only checked for
    ''' being non-blank. Currency and the amount limits come from the loaded header.
    ''' </summary>
    Public Function DownPaymentsAvailable(ByVal documentoCbId As Long, ByVal clientCode As String) As DataTable
        Dim executeSucceeded As Boolean
        Dim documentoCb As DocumentoCbTable = Nothing
        Dim lines As Dictionary(Of String, DocumentoLnTable) = Nothing
        Dim taxSummary As New Dictionary(Of String, Decimal)
        Dim result As DataTable
        Dim sql As String
        Dim parameters As Dictionary(Of SqlParameter, Object)
        Dim ignoreOnSum As List(Of Integer)

        ' The header is built from the model context and the id, and Refresh loads its fields; a
        ' False result means the read failed and no property below can be relied on.
        documentoCb = New DocumentoCbTable(_modelContext, documentoCbId, Nothing)
        executeSucceeded = documentoCb.Refresh

        If Not executeSucceeded Then
            MessageBox.Show("Erro ao ler documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        ' Every field read later must be present. Checking them all here first means the Trim and
        ' comparison calls below never run on Nothing.
        If IsNothing(documentoCb.Cod_Cliente) Or
            IsNothing(documentoCb.DataEmissao) Or
            IsNothing(documentoCb.Emitir) Or
            IsNothing(documentoCb.InvoiceStatus) Or
            IsNothing(documentoCb.Export_NTC) Or
            IsNothing(documentoCb.Moeda) Or
            IsNothing(documentoCb.Valor_Base) Or
            IsNothing(documentoCb.ValorIva) Or
            IsNothing(documentoCb.ValorTotal) Or
            IsNothing(documentoCb.Total_Sem_Retencao) Or
            IsNothing(documentoCb.GrandTotal) Then
            MessageBox.Show("Erro ao obter dados do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        ' A client code that is empty or only whitespace counts as missing.
        If documentoCb.Cod_Cliente.Trim.Length = 0 Then
            MessageBox.Show("Erro ao obter código de cliente do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        ' Only documents not yet issued can be linked.
        If documentoCb.Emitir = True Then
            MessageBox.Show("Erro: o documento já se encontra emitido!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        ' The status is compared after trimming, so "N " with padding still passes; any other
        ' value rejects the document.
        If documentoCb.InvoiceStatus.Trim <> "N" Then
            MessageBox.Show("Erro: o estado do documento não é o normal!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        If documentoCb.Export_NTC = True Then
            MessageBox.Show("Erro: o documento já foi exportado para nota de crédito!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        If documentoCb.Moeda.Trim.Length = 0 Then
            MessageBox.Show("Erro ao obter moeda do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        ' CodNTC is optional. Only a non-blank value means the document was already exported.
        If Not IsNothing(documentoCb.CodNTC) AndAlso documentoCb.CodNTC.Trim.Length > 0 Then
            MessageBox.Show("Erro: o documento já foi exportado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        ' Zero is accepted and only negatives are rejected. ValorTotal, ValorIva and
        ' Total_Sem_Retencao become the upper bounds @InvoiceAmount, @InvoiceTaxAmount and
        ' @InvoiceTotal in the query.
        If documentoCb.Valor_Base < 0 Then
            MessageBox.Show("Erro: o valor do documento tem que ser superior ou igual a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        If documentoCb.ValorIva < 0 Then
            MessageBox.Show("Erro: o valor do documento tem que ser superior ou igual a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        If documentoCb.ValorTotal < 0 Then
            MessageBox.Show("Erro: o valor do documento tem que ser superior ou igual a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        If documentoCb.Total_Sem_Retencao < 0 Then
            MessageBox.Show("Erro: o total do documento tem que ser superior ou igual a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        If documentoCb.GrandTotal < 0 Then
            MessageBox.Show("Erro: o total do documento tem que ser superior ou igual a zero!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        ' Only the dictionary's values are used; its keys play no part here.
        lines = documentoCb.GetLines

        If IsNothing(lines) Then
            MessageBox.Show("Erro ao ler corpo do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        For Each line As DocumentoLnTable In lines.Values
            Dim tipoIva As TiposIvaTable
            Dim isentoIva As IsencoesIvaTable
            Dim type As String
            tipoIva = line.GetTipoIva3("")

            If IsNothing(tipoIva) Then
                MessageBox.Show("Erro ao ler tipo de IVA de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return Nothing
            End If

            ' Tax types whose TaxCountryRegion is PT, PT-AC or PT-MA must carry an EntityId. Types
            ' from other regions pass without one.
            If {"PT", "PT-AC", "PT-MA"}.Contains(tipoIva.TaxCountryRegion) = True And IsNothing(tipoIva.EntityId) Then
                MessageBox.Show("Erro ao obter tipo de IVA de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return Nothing
            End If

            ' The exemption may be Nothing. It is required only for zero-rate lines, but a
            ' non-zero line that has one still gets its code in the key.
            isentoIva = line.GetIsencaoIva

            ' A zero tax rate must be backed by an exemption record that has an EntityId,
            ' otherwise the document is rejected.
            If tipoIva.Taxa = 0D Then
                If IsNothing(isentoIva) Then
                    MessageBox.Show("Erro ao ler tipo de isenção de IVA de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If

                If IsNothing(isentoIva.EntityId) Then
                    MessageBox.Show("Erro ao obter tipo de isenção de IVA de documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return Nothing
                End If
            End If

            ' The key is Tipo, followed by "@" and Codigo only when an exemption with an EntityId
            ' exists. For example, Tipo "ISE" with Codigo "M30" gives "ISE@M30", and a line with
            ' no exemption gives just its Tipo. This format must match the key rebuilt from each
            ' query row further down.
            type = tipoIva.Tipo + If(IsNothing(isentoIva), "",
                If(IsNothing(isentoIva.EntityId), "", "@" + isentoIva.Codigo))

            If Not taxSummary.ContainsKey(type) Then
                taxSummary.Add(type, 0D)
            End If

            ' Preco_Total is summed per key; two ISE@M30 lines of 100 and 50 leave
            ' taxSummary("ISE@M30") = 150.
            taxSummary(type) = taxSummary(type) + line.Preco_Total
        Next

        sql = String.Empty
        parameters = New Dictionary(Of SqlParameter, Object)

        ' The first SELECT yields one constant row: ID 0, empty codes, Amount 0 and a prompt as
        ' Summary. UNION ALL keeps it, ORDER BY ID ASC sorts it ahead of rows with larger IDs, and
        ' the filter loop below skips ID 0, so it is never removed.
        sql &= "SELECT " & vbNewLine
        sql &= "0 AS ID " & vbNewLine
        sql &= ",'' AS TaxCode " & vbNewLine
        sql &= ",'' AS TaxExemptionCode " & vbNewLine
        sql &= ",0 AS Amount " & vbNewLine
        sql &= ", 'Associar Fatura a Processo de Adiantamento?' AS Summary " & vbNewLine
        sql &= "UNION ALL " & vbNewLine
        sql &= "SELECT " & vbNewLine
        sql &= "dphSummary.ID " & vbNewLine
        sql &= ",dphSummary.TaxCode " & vbNewLine
        sql &= ",dphSummary.TaxExemptionCode " & vbNewLine
        sql &= ",dphSummary.Amount " & vbNewLine
        ' Summary is a display string of amount, tax, total, process code and name; the numbers
        ' are cast to VARCHAR(15) and the code to VARCHAR(10).
        sql &= ",CAST(dphSummary.Amount AS VARCHAR(15)) + ' - ' + CAST(dphSummary.TaxAmount AS VARCHAR(15)) + ' - ' + CAST(dphSummary.Total AS VARCHAR(15)) + ' - ' + ' | ' + CAST(dphSummary.Code AS VARCHAR(10)) + ' - ' + dphSummary.Name AS 'Summary' " & vbNewLine
        sql &= "FROM" & vbNewLine
        sql &= "(" & vbNewLine
        sql &= "SELECT " & vbNewLine
        sql &= "    dph.ID " & vbNewLine
        sql &= "    ,dph.Code " & vbNewLine
        sql &= "    ,dph.Name " & vbNewLine
        sql &= "    ,dph.Description " & vbNewLine
        sql &= "    ,dph.BeginDate " & vbNewLine
        sql &= "    ,dph.EndDate " & vbNewLine
        sql &= "    ,dph.CurrencyID " & vbNewLine
        sql &= "    ,dph.CurrencyName " & vbNewLine
        sql &= "    ,dph.SellerID " & vbNewLine
        sql &= "    ,dph.SellerCode " & vbNewLine
        sql &= "    ,dph.SellerName " & vbNewLine
        sql &= "    ,dph.ZoneID " & vbNewLine
        sql &= "    ,dph.ZoneName " & vbNewLine
        sql &= "    ,dph.ConstructionID " & vbNewLine
        sql &= "    ,dph.ConstructionCode " & vbNewLine
        sql &= "    ,dph.ConstructionName " & vbNewLine
        sql &= "    ,dph.TaxID " & vbNewLine
        sql &= "    ,dph.TaxCode " & vbNewLine
        sql &= "    ,dph.TaxName " & vbNewLine
        sql &= "    ,dph.TaxExemptionID " & vbNewLine
        sql &= "    ,dph.TaxExemptionCode " & vbNewLine
        sql &= "    ,dph.TaxExemptionDescription " & vbNewLine
        sql &= "    ,dph.CustomerID " & vbNewLine
        sql &= "    ,dph.CustomerCode " & vbNewLine
        sql &= "    ,dph.CustomerName " & vbNewLine
        sql &= "    ,dph.CustomerAddress " & vbNewLine
        sql &= "    ,dph.CustomerCity " & vbNewLine
        sql &= "    ,dph.CustomerPostalCode " & vbNewLine
        sql &= "    ,dph.CustomerRegion " & vbNewLine
        sql &= "    ,dph.CustomerCountryID " & vbNewLine
        sql &= "    ,dph.CustomerCountryCode " & vbNewLine
        sql &= "    ,dph.DownPaymentInvoiceCount " & vbNewLine
        sql &= "    ,dph.DownPaymentCreditNoteCount " & vbNewLine
        sql &= "    ,dph.InvoiceCount " & vbNewLine
        sql &= "    ,dph.CreditNoteCount " & vbNewLine
        sql &= "    ,dph.PaymentCount " & vbNewLine
        sql &= "    ,dph.DownPaymentInvoiceNCount " & vbNewLine
        sql &= "    ,dph.DownPaymentCreditNoteNCount " & vbNewLine
        sql &= "    ,dph.InvoiceNCount " & vbNewLine
        sql &= "    ,dph.CreditNoteNCount " & vbNewLine
        sql &= "    ,dph.PaymentNCount " & vbNewLine
        sql &= "    ,dph.DownPaymentInvoiceACount " & vbNewLine
        sql &= "    ,dph.DownPaymentCreditNoteACount " & vbNewLine
        sql &= "    ,dph.InvoiceACount " & vbNewLine
        sql &= "    ,dph.CreditNoteACount " & vbNewLine
        sql &= "    ,dph.PaymentACount " & vbNewLine
        sql &= "    ,dph.DownPaymentInvoiceTaxAmount " & vbNewLine
        sql &= "    ,dph.DownPaymentCreditNoteTaxAmount " & vbNewLine
        sql &= "    ,dph.InvoiceTaxAmount " & vbNewLine
        sql &= "    ,dph.CreditNoteTaxAmount " & vbNewLine
        sql &= "    ,dph.PaymentTaxAmount " & vbNewLine
        sql &= "    ,dph.DownPaymentInvoiceAmount " & vbNewLine
        sql &= "    ,dph.DownPaymentCreditNoteAmount " & vbNewLine
        sql &= "    ,dph.InvoiceAmount " & vbNewLine
        sql &= "    ,dph.CreditNoteAmount " & vbNewLine
        sql &= "    ,dph.PaymentAmount " & vbNewLine
        sql &= "    ,dph.DownPaymentInvoiceTotal " & vbNewLine
        sql &= "    ,dph.DownPaymentCreditNoteTotal " & vbNewLine
        sql &= "    ,dph.InvoiceTotal " & vbNewLine
        sql &= "    ,dph.CreditNoteTotal " & vbNewLine
        sql &= "    ,dph.PaymentTotal " & vbNewLine
        sql &= "    ,dph.Comments " & vbNewLine
        sql &= "    ,dph.Status " & vbNewLine
        sql &= "    ,dph.IsActive " & vbNewLine
        sql &= "    ,dph.IsDeleted " & vbNewLine
        sql &= "    ,dph.CreatedAt " & vbNewLine
        sql &= "    ,dph.CreatedBy " & vbNewLine
        sql &= "    ,dph.UpdatedAt " & vbNewLine
        sql &= "    ,dph.UpdatedBy " & vbNewLine
        sql &= "    ,dph.DeletedAt " & vbNewLine
        sql &= "    ,dph.DeletedBy " & vbNewLine
        sql &= "    ,dpbSummary.IssueDate" & vbNewLine
        sql &= "    ,dpbSummary.Amount" & vbNewLine
        sql &= "    ,dpbSummary.TaxAmount" & vbNewLine
        sql &= "    ,dpbSummary.Total" & vbNewLine
        ' Each header is joined to one aggregate row of its qualifying body rows, keyed by
        ' HeaderID.
        sql &= "FROM DownPaymentHeader dph" & vbNewLine
        sql &= "LEFT OUTER JOIN " & vbNewLine
        sql &= "(" & vbNewLine
        sql &= "    SELECT " & vbNewLine
        ' Per header, this keeps the latest IssueDate and the sums of Amount, TaxAmount and Total
        ' over the filtered body rows.
        sql &= "        dt.HeaderID" & vbNewLine
        sql &= "        ,MAX(dt.IssueDate) AS IssueDate" & vbNewLine
        sql &= "        ,SUM(dt.Amount) AS Amount" & vbNewLine
        sql &= "        ,SUM(dt.TaxAmount) AS TaxAmount" & vbNewLine
        sql &= "        ,SUM(dt.Total) AS Total" & vbNewLine
        sql &= "    FROM " & vbNewLine
        sql &= "    (" & vbNewLine
        sql &= "        SELECT " & vbNewLine
        sql &= "            dpb.ID" & vbNewLine
        sql &= "            ,dpb.HeaderID" & vbNewLine
        sql &= "            ,dpb.IsIssued" & vbNewLine
        sql &= "            ,dpb.Status" & vbNewLine
        sql &= "            ,dpb.IsActive" & vbNewLine
        sql &= "            ,dpb.IsDeleted" & vbNewLine
        sql &= "            ,dpb.Type" & vbNewLine
        sql &= "            ,dpb.IssueDate" & vbNewLine
        sql &= "            ,dpb.Amount" & vbNewLine
        sql &= "            ,dpb.TaxAmount" & vbNewLine
        sql &= "            ,dpb.Total" & vbNewLine
        sql &= "        FROM DownPaymentBody dpb" & vbNewLine
        ' Only issued, active, non-deleted 'FTA' rows whose Status is not 'A' are counted. An FTA
        ' row is also left out when its DocumentID appears as the SourceDocumentID of a qualifying
        ' 'NCA' row.
        sql &= "        WHERE " & vbNewLine
        sql &= "            dpb.IsIssued = 1" & vbNewLine
        sql &= "            AND dpb.Status <> 'A'" & vbNewLine
        sql &= "            AND dpb.IsActive = 1" & vbNewLine
        sql &= "            AND dpb.IsDeleted = 0" & vbNewLine
        sql &= "            AND dpb.Type = 'FTA'" & vbNewLine
        sql &= "            AND dpb.DocumentID NOT IN " & vbNewLine
        sql &= "            (" & vbNewLine
        sql &= "                SELECT " & vbNewLine
        sql &= "                    dpb.SourceDocumentID" & vbNewLine
        sql &= "                FROM DownPaymentBody dpb" & vbNewLine
        sql &= "                WHERE " & vbNewLine
        sql &= "                    dpb.IsIssued = 1" & vbNewLine
        sql &= "                    AND dpb.Status <> 'A'" & vbNewLine
        sql &= "                    AND dpb.IsActive = 1" & vbNewLine
        sql &= "                    AND dpb.IsDeleted = 0" & vbNewLine
        sql &= "                    AND dpb.Type = 'NCA'" & vbNewLine
        ' Without this, a NULL SourceDocumentID in the subquery would make NOT IN never true, and
        ' every FTA row would drop out.
        sql &= "                    AND dpb.SourceDocumentID IS NOT NULL" & vbNewLine
        sql &= "            )" & vbNewLine
        sql &= "    ) dt" & vbNewLine
        sql &= "    GROUP BY " & vbNewLine
        sql &= "        dt.HeaderID" & vbNewLine
        sql &= ") dpbSummary" & vbNewLine
        sql &= "ON dph.ID = dpbSummary.HeaderID" & vbNewLine
        sql &= "WHERE " & vbNewLine
        ' Headers with no qualifying body rows get NULL aggregates, so these comparisons exclude
        ' them and the outer join behaves like an inner join. The latest issue must be before now,
        ' and each sum must not exceed the matching document value. For example, FTA amounts
        ' summing to 500 pass against a ValorTotal of 600 but not of 400.
        sql &= "    dpbSummary.IssueDate < GETDATE()" & vbNewLine
        sql &= "    AND dpbSummary.Amount <= @InvoiceAmount" & vbNewLine
        sql &= "    AND dpbSummary.TaxAmount <= @InvoiceTaxAmount" & vbNewLine
        sql &= "    AND dpbSummary.Total <= @InvoiceTotal" & vbNewLine
        ' The header must be in status 'N', active and not deleted, with at least one down-payment
        ' invoice and no down-payment credit notes in its N counts. It must also match the
        ' currency and customer parameters.
        sql &= "    AND dph.Status = 'N' " & vbNewLine
        sql &= "    AND dph.IsActive = 1 " & vbNewLine
        sql &= "    AND dph.IsDeleted = 0 " & vbNewLine
        sql &= "    AND dph.DownPaymentInvoiceNCount > 0" & vbNewLine
        sql &= "    AND dph.DownPaymentCreditNoteNCount = 0" & vbNewLine
        sql &= "    AND dph.CurrencyID = @CurrencyID " & vbNewLine
        sql &= "    AND dph.CustomerCode = @CustomerCode " & vbNewLine
        sql &= ") dphSummary" & vbNewLine
        sql &= "ORDER BY ID ASC"

        ' The parameters are keyed by SqlParameter with their values alongside. The VarChar sizes
        ' of 3 and 10 are declared for currency and customer code.
        parameters.Add(New SqlParameter("@CurrencyID", SqlDbType.VarChar, 3), documentoCb.Moeda)
        parameters.Add(New SqlParameter("@CustomerCode", SqlDbType.VarChar, 10), clientCode)
        parameters.Add(New SqlParameter("@InvoiceAmount", SqlDbType.Decimal), documentoCb.ValorTotal)
        ' Each decimal parameter gets precision 18 and scale 3 right after it is added, so up to
        ' three decimal places are sent.
        parameters.Last.Key.Precision = 18
        parameters.Last.Key.Scale = 3
        parameters.Add(New SqlParameter("@InvoiceTaxAmount", SqlDbType.Decimal), documentoCb.ValorIva)
        parameters.Last.Key.Precision = 18
        parameters.Last.Key.Scale = 3
        parameters.Add(New SqlParameter("@InvoiceTotal", SqlDbType.Decimal), documentoCb.Total_Sem_Retencao)
        parameters.Last.Key.Precision = 18
        parameters.Last.Key.Scale = 3

        ' executeSucceeded is reused here and read back after the call to tell whether the query
        ' ran.
        result = _modelContext.ExecuteReader(sql, parameters, executeSucceeded)

        If Not executeSucceeded Then
            ' Unlike the validation failures above, a query failure shows no message. The last
            ' exception is logged and Nothing is returned.
            _modelContext.LogException(_modelContext.LastException)
            Return Nothing
        End If

        ' IDs to drop are gathered first and removed in a separate pass, because removing rows
        ' from result.Rows while the For Each below is enumerating it would break that
        ' enumeration.
        ignoreOnSum = New List(Of Integer)

        For Each row As DataRow In result.Rows
            ' The prompt row with ID 0 is never examined, so it always stays in the result.
            If row("ID") > 0 Then
                ' The key is rebuilt in the same format as taxSummary: TaxCode, plus "@" and
                ' TaxExemptionCode when that column is not DBNull.
                Dim exemptionCode As String = row("TaxCode") & If(IsDBNull(row("TaxExemptionCode")), "", "@" & row("TaxExemptionCode"))
                Dim m08 As Boolean = False
                Dim taxExemptionCode As String = exemptionCode

                ' A process keyed ISE@M08 is accepted against the first of ISE@M30, M31, M32, M33,
                ' M40, M41, M42 or M43 found in the document, checked in that order, and that
                ' key's total is used for the amount check. For example, a document holding
                ' ISE@M31 and ISE@M40 is compared using ISE@M31. If none is present, m08 stays
                ' False and the normal lookup on ISE@M08 applies.
                If exemptionCode = "ISE@M08" Then
                    If taxSummary.ContainsKey("ISE@M30") Then
                        m08 = True
                        taxExemptionCode = "ISE@M30"
                    ElseIf taxSummary.ContainsKey("ISE@M31") Then
                        m08 = True
                        taxExemptionCode = "ISE@M31"
                    ElseIf taxSummary.ContainsKey("ISE@M32") Then
                        m08 = True
                        taxExemptionCode = "ISE@M32"
                    ElseIf taxSummary.ContainsKey("ISE@M33") Then
                        m08 = True
                        taxExemptionCode = "ISE@M33"
                    ElseIf taxSummary.ContainsKey("ISE@M40") Then
                        m08 = True
                        taxExemptionCode = "ISE@M40"
                    ElseIf taxSummary.ContainsKey("ISE@M41") Then
                        m08 = True
                        taxExemptionCode = "ISE@M41"
                    ElseIf taxSummary.ContainsKey("ISE@M42") Then
                        m08 = True
                        taxExemptionCode = "ISE@M42"
                    ElseIf taxSummary.ContainsKey("ISE@M43") Then
                        m08 = True
                        taxExemptionCode = "ISE@M43"
                    End If
                End If

                ' A row is dropped when the document has no total for its key and no M08
                ' substitute was found. Otherwise it is dropped when the document's total is below
                ' the process Amount. For example, with ISE@M30 = 150, a process Amount of 200 is
                ' dropped and 150 is kept.
                If Not taxSummary.ContainsKey(exemptionCode) And Not m08 Then
                    ignoreOnSum.Add(row("ID"))
                Else
                    If taxSummary(taxExemptionCode) < row("Amount") Then
                        ignoreOnSum.Add(row("ID"))
                    End If
                End If
            End If
        Next

        ' For each collected ID, the first row with that ID is removed. Exit For ends the scan
        ' right after the removal, so the changed collection is not enumerated further.
        For Each id As Integer In ignoreOnSum
            For Each row As DataRow In result.Rows
                If row("ID") = id Then
                    result.Rows.Remove(row)
                    Exit For
                End If
            Next
        Next

        ' The result holds the prompt row and the surviving processes; it may hold only the prompt
        ' row when nothing matches.
        Return result
    End Function

End Class
