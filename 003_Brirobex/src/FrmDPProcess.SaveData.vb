' Saves, voids and supplies lookup lists for a down-payment process form, all working on state
' shared across the partial class: the header object `_downPaymentHeader`, its body lines
' `_downPaymentBodyList`, the form's `_id` and the `_modelContext` data context. `_SaveData`
' checks the selections held on the form, copies them into the header and saves it. The save
' either rewrites the whole header or touches only comments and update stamps. It then refreshes
' statistics and reloads the form. `_DeleteData` runs inside a transaction and either soft-deletes
' or voids the header, depending on whether it has lines. Two loaders return filtered, sorted
' lists of sellers and VAT types for selection.
Imports Brirobex.Model

Partial Public Class FrmDPProcess
    Inherits System.Windows.Forms.Form

#Region "Form Variables"

#End Region

#Region "Form Properties"

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Returns False on every failure path after logging and showing a message. Returns True only
    ''' when validation, the save, the statistics refresh and the reload all succeed.
    ''' </summary>
    Private Function _SaveData() As Boolean

        ' Assigning the function name sets the default result, so each bare Exit Function below
        ' returns False.
        _SaveData = False

        ' When GetDate yields Nothing, the two-argument If substitutes DateTime.MinValue. The next
        ' check treats that value as a failed server-date lookup. The value obtained is reused for
        ' every audit stamp in this save.
        Dim nowDateTime As System.DateTime = If(_downPaymentHeader.GetDate(), DateTime.MinValue)
        If nowDateTime = DateTime.MinValue Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter data do servidor!")
            BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        ' The user id is the text of the main form's user label. A blank or whitespace-only value
        ' stops the save, and the trimmed value is what gets stored.
        Dim userID As String = Principal.lblUser.Text
        If (userID.Trim.Length = 0) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter utilizador!")
            BrirobexComponents.MessageBox.Show("Erro ao obter utilizador!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        If (IsNothing(_downPaymentHeader)) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter dados de processo!")
            BrirobexComponents.MessageBox.Show("Erro ao obter dados de processo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        If (IsNothing(_currency)) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter moeda!")
            BrirobexComponents.MessageBox.Show("Erro ao obter moeda!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        If (IsNothing(_seller)) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter vendedor!")
            BrirobexComponents.MessageBox.Show("Erro ao obter vendedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        If (IsNothing(_zone)) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter zona!")
            BrirobexComponents.MessageBox.Show("Erro ao obter zona!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        If (IsNothing(_vatType)) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter tipo de IVA!")
            BrirobexComponents.MessageBox.Show("Erro ao obter tipo de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        ' The rate must be numeric before it is compared with zero below.
        If Not (IsNumeric(_vatType.Taxa)) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter taxa de IVA!")
            BrirobexComponents.MessageBox.Show("Erro ao obter taxa de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        ' A zero VAT rate requires an exemption selection. A non-zero rate, for example a
        ' hypothetical 23, is rejected only if an exemption with a non-Nothing EntityId is
        ' selected.
        If (_vatType.Taxa = 0) Then

            If (IsNothing(_taxExemption)) Then
                Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter isenção de IVA!")
                BrirobexComponents.MessageBox.Show("Erro ao obter isenção de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Function
            End If

        Else

            ' tax is non-zero
            If Not (IsNothing(_taxExemption)) Then
                ' An exemption object whose EntityId is Nothing is tolerated alongside a non-zero
                ' rate, so only a real exemption record blocks the save.
                If Not (IsNothing(_taxExemption.EntityId)) Then
                    Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Isenção de IVA para taxa não isenta!")
                    BrirobexComponents.MessageBox.Show("Erro: Isenção de IVA para taxa não isenta!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Function
                End If
            End If

        End If

        If (IsNothing(_customer)) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter cliente!")
            BrirobexComponents.MessageBox.Show("Erro ao obter cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        If (IsNothing(_country)) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter país!")
            BrirobexComponents.MessageBox.Show("Erro ao obter país!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        ' A full rewrite happens when the process is new (`_id` = 0) or has no body lines. For
        ' example, `_id` = 15 with 3 lines takes the Else branch, so only comments and update
        ' stamps change once documents exist.
        If (_id = 0) Or (_downPaymentBodyList.Count = 0) Then
            With _downPaymentHeader
                ' An existing process keeps its code; only a new one draws the next code from the
                ' header.
                .Code = If(_id > 0, .Code, .GetNextCode)
                .Name = TxtProcessName.Text.Trim
                .Description = TxtProcessDescription.Text.Trim

                ' Begin and end dates come from the header's own methods rather than from form
                ' input.
                .BeginDate = .GetBeginDate()
                .EndDate = .GetEndDate()

                .CurrencyID = _currency.EntityId
                .CurrencyName = _currency.Descricao

                .SellerID = _seller.EntityId
                .SellerCode = _seller.CodContabilistico
                .SellerName = _seller.Nome

                .ZoneID = _zone.EntityId
                .ZoneName = _zone.Descricao

                ' Construction fields are cleared first, so dropping the construction selection
                ' leaves no stale values. Each field is then copied only when its source is not
                ' Nothing.
                .ConstructionID = Nothing
                .ConstructionCode = Nothing
                .ConstructionName = Nothing
                If Not (IsNothing(_construction)) Then

                    If Not (IsNothing(_construction.EntityId)) Then
                        .ConstructionID = _construction.EntityId
                    End If

                    If Not (IsNothing(_construction.EntityId2)) Then
                        .ConstructionCode = _construction.EntityId2
                    End If

                    If Not (IsNothing(_construction.Descricao)) Then
                        .ConstructionName = _construction.Descricao
                    End If

                End If

                .TaxID = _vatType.EntityId
                .TaxCode = _vatType.Tipo
                .TaxName = _vatType.Descricao

                ' Same clear-then-copy pattern as for construction: with no exemption, all three
                ' exemption fields end up Nothing.
                .TaxExemptionID = Nothing
                .TaxExemptionCode = Nothing
                .TaxExemptionDescription = Nothing
                If Not (IsNothing(_taxExemption)) Then

                    If Not (IsNothing(_taxExemption.EntityId)) Then
                        .TaxExemptionID = _taxExemption.EntityId
                    End If

                    If Not (IsNothing(_taxExemption.EntityId2)) Then
                        .TaxExemptionCode = _taxExemption.EntityId2
                    End If

                    If Not (IsNothing(_taxExemption.Mencao_Doc)) Then
                        .TaxExemptionDescription = _taxExemption.Mencao_Doc
                    End If

                End If

                .CustomerID = _customer.EntityId
                .CustomerCode = _customer.EntityId2
                .CustomerName = _customer.Nome_Cliente
                .CustomerAddress = _customer.Morada
                .CustomerCity = _customer.Cidade
                .CustomerPostalCode = _customer.Cod_Postal
                .CustomerRegion = _customer.Localidade

                .CustomerCountryID = _country.EntityId
                .CustomerCountryCode = _country.Abrv

                ' Every document counter, tax amount, amount and total is reset to zero. This path
                ' only runs when the process has no body lines, and the save is followed by
                ' `_RefreshStatisticsData`.
                .DownPaymentInvoiceCount = 0
                .DownPaymentCreditNoteCount = 0
                .InvoiceCount = 0
                .CreditNoteCount = 0
                .PaymentCount = 0

                .DownPaymentInvoiceNCount = 0
                .DownPaymentCreditNoteNCount = 0
                .InvoiceNCount = 0
                .CreditNoteNCount = 0
                .PaymentNCount = 0

                .DownPaymentInvoiceACount = 0
                .DownPaymentCreditNoteACount = 0
                .InvoiceACount = 0
                .CreditNoteACount = 0
                .PaymentACount = 0

                .DownPaymentInvoiceTaxAmount = 0D
                .DownPaymentCreditNoteTaxAmount = 0D
                .InvoiceTaxAmount = 0D
                .CreditNoteTaxAmount = 0D
                .PaymentTaxAmount = 0D

                .DownPaymentInvoiceAmount = 0D
                .DownPaymentCreditNoteAmount = 0D
                .InvoiceAmount = 0D
                .CreditNoteAmount = 0D
                .PaymentAmount = 0D

                .DownPaymentInvoiceTotal = 0D
                .DownPaymentCreditNoteTotal = 0D
                .InvoiceTotal = 0D
                .CreditNoteTotal = 0D
                .PaymentTotal = 0D

                .Comments = TxtComments.Text.Trim

                ' Status "N" is the only status `_DeleteData` accepts before voiding a process.
                .Status = "N"
                .IsActive = True
                .IsDeleted = False

                ' A new process gets creation stamps and cleared update stamps. An existing
                ' process without lines keeps its loaded creation stamps and gets update stamps
                ' instead.
                If (_id = 0) Then
                    .CreatedAt = nowDateTime
                    .CreatedBy = userID.Trim
                    .UpdatedAt = Nothing
                    .UpdatedBy = Nothing
                Else
                    .UpdatedAt = nowDateTime
                    .UpdatedBy = userID.Trim
                End If

                ' Deletion stamps are cleared together with IsDeleted = False, so a rewritten
                ' header carries no deletion marks.
                .DeletedAt = Nothing
                .DeletedBy = Nothing

            End With
        Else
            ' These are exactly the three columns named in the partial Save call below, so nothing
            ' else set on the header is written in this branch.
            With _downPaymentHeader
                .Comments = TxtComments.Text.Trim
                .UpdatedBy = userID.Trim
                .UpdatedAt = nowDateTime
            End With
        End If

        ' Validation runs after the header is filled, so it checks the values about to be written.
        If Not (_ValidateData()) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao validar dados de processo de adiantamento!")
            BrirobexComponents.MessageBox.Show("Erro ao validar dados de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        Dim success As Boolean = False
        ' Repeats the branch condition from above so the save scope matches the fields just
        ' filled. No column list is passed in the full case; in the other case the call names only
        ' the three columns set there.
        If (_id = 0) Or (_downPaymentBodyList.Count = 0) Then
            success = CBool(_downPaymentHeader.Save(Nothing))
        Else
            success = CBool(_downPaymentHeader.Save("Comments", "UpdatedBy", "UpdatedAt"))
        End If

        If (Not success) Then
            ' The context's last exception is logged before the local log line and the user
            ' message.
            _modelContext.LogException(_modelContext.LastException)
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao gravar Processo de Adiantamento!")
            BrirobexComponents.MessageBox.Show("Erro ao gravar Processo de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        ' The form's id is taken from the saved header. After a first save, a later save no longer
        ' draws a new code at the code assignment above.
        _id = CInt(_downPaymentHeader.EntityId)

        ' A statistics refresh failure exits without a message here, so the result is False even
        ' though the header was already saved.
        If Not (_RefreshStatisticsData()) Then
            Exit Function
        End If

        ' The success message appears before the reload. A reload failure still returns False
        ' although the data was written.
        BrirobexComponents.MessageBox.Show("Processo de Adiantamento " & _downPaymentHeader.Code & " Gravado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        If Not (_LoadData()) Then
            _modelContext.LogException(_modelContext.LastException)
            BrirobexComponents.MessageBox.Show("Erro ao ler Processo de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        Return True

    End Function

    ''' <summary>
    ''' Voids the process, or soft-deletes it when it has no lines, inside one transaction. Every
    ''' failure after the transaction starts rolls it back before returning False.
    ''' </summary>
    Private Function _DeleteData() As Boolean

        _DeleteData = False

        ' Same server-date lookup as in `_SaveData`; MinValue means the date could not be
        ' obtained.
        Dim nowDateTime As System.DateTime = If(_downPaymentHeader.GetDate, DateTime.MinValue)
        If nowDateTime = DateTime.MinValue Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter data do servidor!")
            BrirobexComponents.MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        If (Principal.lblUser.Text.Trim.Length = 0) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter utilizador!")
            BrirobexComponents.MessageBox.Show("Erro ao obter utilizador!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        If (IsNothing(_downPaymentHeader)) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter dados de processo!")
            BrirobexComponents.MessageBox.Show("Erro ao obter dados de processo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        ' The transaction starts only after the cheap checks pass, so earlier exits have nothing
        ' to roll back.
        If Not (_modelContext.BeginTransaction()) Then
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao iniciar transação!")
            BrirobexComponents.MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        Dim tempHeader As DownPaymentHeaderTable = _downPaymentHeader

        Dim success As Boolean
        ' Refresh must succeed before status and lines are examined, so the checks below do not
        ' run on a header that failed to refresh.
        success = tempHeader.Refresh()
        If Not (success) Then
            _modelContext.RollbackTransaction()
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Processo de Adiantamento!")
            BrirobexComponents.MessageBox.Show("Erro ao ler Processo de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        ' The form's line list is replaced by the header's lines. Nothing counts as a failure,
        ' while an empty collection is valid and leads to a soft delete.
        _downPaymentBodyList = tempHeader.GetLines
        If (IsNothing(_downPaymentBodyList)) Then
            _modelContext.RollbackTransaction()
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler corpo de processo de adiantamento!")
            BrirobexComponents.MessageBox.Show("Erro ao ler corpo de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        ' Only a process with status "N" can be voided. Any other status is reported as already
        ' voided.
        If (tempHeader.Status <> "N") Then
            _modelContext.RollbackTransaction()
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O processo já está anulado!")
            BrirobexComponents.MessageBox.Show("Erro: processo já está anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        ' Every line must have status "A"; the first line with another status aborts and rolls
        ' back. An empty list skips the loop.
        If (_downPaymentBodyList.Count > 0) Then
            For Each item As DownPaymentBodyTable In _downPaymentBodyList.Values
                If (item.Status <> "A") Then
                    _modelContext.RollbackTransaction()
                    Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Um processo só pode ser anulado se todos os documentos que o compõem estão anulados!")
                    BrirobexComponents.MessageBox.Show("Um processo só pode ser anulado se todos os documentos que o compõem estão anulados!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Function
                End If
            Next
        End If

        ' With no lines, the header is flagged deleted and gets deletion stamps. With, say, 2
        ' voided lines, it gets update stamps instead. Both cases set IsActive False and Status
        ' "A".
        tempHeader.IsActive = False
        tempHeader.Status = "A"
        If (_downPaymentBodyList.Count = 0) Then
            tempHeader.IsDeleted = True
            tempHeader.DeletedAt = nowDateTime
            tempHeader.DeletedBy = Principal.lblUser.Text.Trim
        Else
            tempHeader.UpdatedAt = nowDateTime
            tempHeader.UpdatedBy = Principal.lblUser.Text.Trim
        End If

        ' The column list covers the fields of both branches, so the fields a branch did not set
        ' are written with the values the header already holds.
        If (tempHeader.Save("IsActive", "Status", "IsDeleted", "DeletedAt", "DeletedBy", "UpdatedAt", "UpdatedBy") = False) Then
            _modelContext.RollbackTransaction()
            _modelContext.LogException(_modelContext.LastException)
            BrirobexComponents.MessageBox.Show("Erro ao anular de Processo de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If
        ' Only the local reference is cleared; `_downPaymentHeader` still refers to the header.
        tempHeader = Nothing

        ' A failed commit is followed by an explicit rollback before returning False.
        If Not (_modelContext.CommitTransaction()) Then
            _modelContext.RollbackTransaction()
            Call Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao submeter transação!")
            BrirobexComponents.MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Function
        End If

        Return True

    End Function

    ''' <summary>
    ''' Returns active employees flagged as sellers, sorted by Nome, or Nothing when the list query
    ''' fails. Employees with no CodContabilistico are dropped, because `_SaveData` copies that
    ''' value into SellerCode.
    ''' </summary>
    Private Function __LoadSellers() As Dictionary(Of String, FuncionariosTable)

        Dim employee As New EntityContext(Of FuncionariosTable)(_modelContext, New FuncionariosTable(_modelContext))
        Dim filters As New Dictionary(Of String, Object)
        filters.Add("Activo", True)
        filters.Add("Vendedor", True)
        Dim sorts As New Dictionary(Of String, String)
        sorts.Add("Nome", "ASC")
        Dim sellerList As Dictionary(Of String, FuncionariosTable) = employee.List(filters, sorts)
        If (IsNothing(sellerList)) Then
            Return Nothing
        End If

        ' The filtered result keeps the keys returned by the list query, so keys from the query
        ' can still be used to look up entries.
        Dim _dict As New Dictionary(Of String, FuncionariosTable)
        For Each kvp As KeyValuePair(Of String, FuncionariosTable) In sellerList
            If (IsNothing(kvp.Value.CodContabilistico)) Then Continue For
            _dict.Add(kvp.Key, kvp.Value)
        Next

        Return _dict

    End Function

    ''' <summary>
    ''' Returns active VAT types sorted by rate ascending, exactly as the list query returns them,
    ''' or Nothing when the query fails.
    ''' </summary>
    Private Function __LoadVatTypes() As Dictionary(Of String, TiposIvaTable)

        Dim vatType As New EntityContext(Of TiposIvaTable)(_modelContext, New TiposIvaTable(_modelContext))
        Dim filters As New Dictionary(Of String, Object)
        filters.Add("Activo", True)
        Dim sorts As New Dictionary(Of String, String)
        sorts.Add("Taxa", "ASC")
        Dim vatTypeList As Dictionary(Of String, TiposIvaTable) = vatType.List(filters, sorts)
        If (IsNothing(vatTypeList)) Then
            Return Nothing
        End If

        Return vatTypeList

    End Function

#End Region

End Class
