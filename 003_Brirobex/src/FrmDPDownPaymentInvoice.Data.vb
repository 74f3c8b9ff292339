Imports Brirobex.Model
Imports MessageBox = BrirobexComponents.MessageBox

' Load, header validation and cancel of a down-payment invoice (FTA), written from their
' callers in the other pieces of this form and from the fields _SaveData and _ValidateBodyData use.
Partial Public Class FrmDPDownPaymentInvoice
    Inherits System.Windows.Forms.Form

    ' Document type of a customer down-payment invoice (documento_cb.Tipo_Doc).
    Private Const TipoDocFaturaAdiantamento As Integer = DocumentoCbTable.TipoDocumento.FaturaAdiantamentoCliente

    ''' <summary>
    ''' Reads the body, document and line of the invoice, or prepares new ones from the process
    ''' header when _id is 0. With refreshForm the labels, amount, description and comments are
    ''' filled from them; otherwise only the data is reloaded.
    ''' </summary>
    Private Function _LoadData(ByVal refreshForm As Boolean) As Boolean

        If _id = 0 Then
            _NewData()
        Else
            _downPaymentBody = New DownPaymentBodyTable(_modelContext, _id, Nothing)
            ' With _id 0 nothing is read from the database: _NewData builds the document, line and
            ' body in memory. The refreshForm branch below then shows their zero and empty values.
            If Not _downPaymentBody.Refresh() Then
                ' A False return makes the callers in the event handlers close the form, or keep
                ' it open without a refresh.
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler corpo de Processo!")
                MessageBox.Show("Erro ao ler corpo de Processo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' The document is found through the body's DocumentID, so the body must be read first.
            _documentoCb = New DocumentoCbTable(_modelContext, _downPaymentBody.DocumentID, Nothing)
            If Not _documentoCb.Refresh() Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Fatura de Adiantamento!")
                MessageBox.Show("Erro ao ler Fatura de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            ' Exactly one line is accepted, the single line _NewData creates. A document with no
            ' lines or with several lines is an error rather than one chosen at random.
            Dim documentoLnList As Dictionary(Of String, DocumentoLnTable) = _documentoCb.GetLines()
            If IsNothing(documentoLnList) OrElse documentoLnList.Count <> 1 Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler corpo de Fatura de Adiantamento (número de linhas != 1)!")
                MessageBox.Show("Erro ao ler corpo de Fatura de Adiantamento (número de linhas != 1)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            ' With one entry, First returns that line whatever its key.
            _documentoLn = documentoLnList.Values.First
        End If

        ' With False, only the objects are replaced and the controls keep their current contents.
        If refreshForm Then
            ' The stored description begins with the prefix label, so it is stripped for editing.
            ' For example, with prefix "P" and stored "P obra 7", the box shows "obra 7". A new
            ' draft stores the prefix alone and so shows an empty box.
            Dim prefix As String = LblDocumentDescriptionPrefix.Text.Trim
            Dim descricao As String = If(_documentoLn.Descricao, String.Empty).Trim
            If descricao.StartsWith(prefix) Then descricao = descricao.Substring(prefix.Length).Trim

            ' A new draft has no document code until it is saved.
            LblDocumentCode.Text = If(_id = 0, String.Empty, _downPaymentBody.DocumentCode)
            TxtDocumentDescription.Text = descricao
            ' Any ValueChanged handling of this assignment runs first. The next two lines then
            ' replace its computed tax and total with the stored ones.
            NumValuesAmount.Value = If(_documentoCb.ValorTotal, 0D)
            LblValuesTaxAmount.Text = If(_documentoCb.ValorIva, 0D)
            LblValuesTotal.Text = If(_documentoCb.GrandTotal3D, 0D)
            TxtComments.Text = _documentoCb.Observacoes
            If _id <> 0 Then LblValuesIssueDate.Text = _downPaymentBody.IssueDate.ToShortDateString
            ' "A" is the status _DeleteData writes. New bodies start at "N", so the label stays
            ' hidden.
            LblStatusAborted.Visible = (_downPaymentBody.Status = "A")
        End If

        Return True

    End Function

    ''' <summary>
    ''' A new invoice draft for the process customer: one "ADIANTAMENTO" line of quantity 1 at the
    ''' process VAT rate and exemption, as _ValidateBodyData requires. _SaveData fills the code,
    ''' dates, series and amounts.
    ''' </summary>
    Private Sub _NewData()

        _documentoCb = New DocumentoCbTable(_modelContext, Nothing, Nothing)
        With _documentoCb
            ' Init runs before the assignments, so whatever it sets is overwritten by them.
            .Init()
            .Tipo_Doc = TipoDocFaturaAdiantamento
            .Cod_Cliente = _downPaymentHeader.CustomerCode
            .Nome_Cliente = _downPaymentHeader.CustomerName
            .Nome = _downPaymentHeader.CustomerName
            .Morada = _downPaymentHeader.CustomerAddress
            .Localidade = _downPaymentHeader.CustomerRegion
            .Cod_Postal = _downPaymentHeader.CustomerPostalCode
            .Cidade = _downPaymentHeader.CustomerCity
            .Pais = _downPaymentHeader.CustomerCountryCode
            .NIF = _customer.NIF
            .Moeda = _downPaymentHeader.CurrencyID
            .Zona_Cliente = _downPaymentHeader.ZoneID
            .Vendedor = _downPaymentHeader.SellerID
            .Cod_Obra = _downPaymentHeader.ConstructionCode
            ' The header rate is kept as an integer string with the fraction cut off: 23 gives
            ' "23" and 6.5 gives "6". The line keeps the full rate. _ValidateHeaderData rebuilds
            ' the string the same way, so the two expressions must stay identical.
            .Taxa_Iva = Convert.ToInt32(Math.Truncate(_vatType.Taxa)).ToString
            .RIsencao = _downPaymentHeader.TaxExemptionDescription
            .Local_Carga = "N/ Instalações"
            .Local_Descarga = "V/ Instalações"
            .Valor_Base = 0
            .ValorTotal = 0
            .ValorIva = 0
            .GrandTotal3D = 0
            .GrandTotal = 0
            .Total_Sem_Retencao = 0
            .VPendente = 0
            .TipoDespesa = "Normal"
            .Cond_Pagamento = "Pronto Pagamento"
            .Pronto = True
            .Emitir = False
            .SentAT = False
            .OPrinted = False
            .Liquidado = True
            .InvoiceStatus = "N"
            .ATDocCodeID = "VAZIO"
            ' _ValidateHeaderData rejects the document unless this still equals the process ID.
            .DownPaymentHeaderID = _downPaymentHeader.ID
            .DownPaymentHeaderCode = _downPaymentHeader.Code
            ' The body ID is not known until the body is saved.
            .DownPaymentBodyID = Nothing
            ' This count of 1 matches the single line, which _LoadData requires on reload.
            .N_Linhas = 1
        End With

        _documentoLn = New DocumentoLnTable(_modelContext, Nothing, Nothing)
        With _documentoLn
            .Init()
            .Linha = 1
            .LineOrder = 0
            .TpProd = "PC"
            .Cod_Prod = "ADIANTAMENTO"
            .MdCalc = "2"
            .UMedida = "UN"
            .Quantidade = 1
            .Descricao = LblDocumentDescriptionPrefix.Text.Trim
            .Notas = String.Empty
            .Taxa_Iva = _vatType.Taxa
            .RIsencao = _downPaymentHeader.TaxExemptionDescription
            ' The line carries both the exemption code and its description. The header above gets
            ' only the description.
            .RIsencaoCode = _downPaymentHeader.TaxExemptionCode
        End With

        _downPaymentBody = New DownPaymentBodyTable(_modelContext, Nothing, Nothing)
        With _downPaymentBody
            .Init()
            .HeaderID = _downPaymentHeader.ID
            .HeaderCode = _downPaymentHeader.Code
            .Type = "FTA"
            .PaymentID = Nothing
            .SourceDocumentID = Nothing
            .SourceDocumentCode = Nothing
            ' While IsIssued is False, _DeleteData also marks this body deleted.
            .IsIssued = False
            .Status = "N"
            .IsActive = True
            .IsDeleted = False
        End With

    End Sub

    ''' <summary>
    ''' The header as _SaveData filled it must belong to this process and customer, be a
    ''' down-payment invoice with a series and a positive amount, and carry the process VAT rate.
    ''' </summary>
    Private Function _ValidateHeaderData() As Boolean

        ' erro names the first failing field. The ElseIf chain stops there, so only one field is
        ' reported.
        Dim erro As String = Nothing
        With _documentoCb
            If .Tipo_Doc <> TipoDocFaturaAdiantamento Then
                erro = "Tipo_Doc"
            ElseIf String.IsNullOrWhiteSpace(.Serie) Then
                erro = "Serie"
            ElseIf String.IsNullOrWhiteSpace(.Codigo) Then
                erro = "Codigo"
            ElseIf String.IsNullOrWhiteSpace(.Cod_Cliente) OrElse .Cod_Cliente <> _downPaymentHeader.CustomerCode Then
                erro = "Cod_Cliente"
            ElseIf If(.DownPaymentHeaderID, -1) <> _downPaymentHeader.ID Then
                erro = "DownPaymentHeaderID"
            ElseIf If(.ValorTotal, 0D) < 1 Then
                erro = "ValorTotal"
            ElseIf If(.ValorIva, -1D) < 0 Then
                erro = "ValorIva"
            ElseIf If(.GrandTotal3D, 0D) <> If(.ValorTotal, 0D) + If(.ValorIva, 0D) Then
                erro = "GrandTotal3D"
            ElseIf .Taxa_Iva <> Convert.ToInt32(Math.Truncate(_vatType.Taxa)).ToString Then
                erro = "Taxa_Iva"
            End If
        End With

        If Not IsNothing(erro) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - O campo <" & erro & "> não é válido!")
            MessageBox.Show("Erro: O campo <" & erro & "> não é válido!", System.Windows.Forms.Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Cancels the invoice with the given reason: the document gets status "A" and the body line
    ''' follows it. A draft that was never issued is also marked deleted. The process statistics
    ''' are then recomputed.
    ''' </summary>
    Private Function _DeleteData(ByVal motivo As String) As Boolean

        ' A missing date becomes Date.MinValue and is treated as a failure. This check comes
        ' before the transaction, so none is left open.
        Dim nowDateTime As Date = If(_downPaymentHeader.GetDate, Date.MinValue)
        If nowDateTime = Date.MinValue Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter data do servidor!")
            MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' Both saves share this transaction. A failure in either rolls back both, so the document
        ' and body statuses never diverge.
        If Not _modelContext.BeginTransaction() Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao iniciar transação!")
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Dim user As String = Principal.lblUser.Text.Trim
        ' Day and month are not padded, but hour and minute are. Day 5, month 3 at 9:07 gives
        ' "user : 5/3/" followed by the year, then " - 09:07".
        Dim stamp As String = user & " : " & nowDateTime.Day.ToString & "/" & nowDateTime.Month.ToString & "/" & nowDateTime.Year.ToString & " - " & nowDateTime.Hour.ToString.PadLeft(2, "0") & ":" & nowDateTime.Minute.ToString.PadLeft(2, "0")

        _documentoCb.InvoiceStatus = "A"
        ' The reason is appended after a space to any existing comments. Empty comments give just
        ' "Anulado: " plus the reason. For example, "obs" with reason "x" becomes "obs Anulado:
        ' x".
        _documentoCb.Observacoes = If(String.IsNullOrWhiteSpace(_documentoCb.Observacoes), "", _documentoCb.Observacoes & " ") & "Anulado: " & motivo
        _documentoCb.Modificado = stamp
        ' Only the listed columns are passed to Save.
        If Not _documentoCb.Save(New String() {"InvoiceStatus", "Observacoes", "Modificado"}) Then
            ' LastException is logged before the rollback.
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao anular Fatura de Adiantamento!")
            MessageBox.Show("Erro ao anular Fatura de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        With _downPaymentBody
            .Status = "A"
            ' The body copies the document's new comments, reason included.
            .Comments = _documentoCb.Observacoes
            .UpdatedAt = nowDateTime
            .UpdatedBy = user
            ' An issued body only gets status "A" and stays undeleted.
            If Not .IsIssued Then
                .IsDeleted = True
                .DeletedAt = nowDateTime
                .DeletedBy = user
            End If
        End With
        ' The deletion columns are listed even for issued bodies, which then carry their current
        ' values.
        If Not _downPaymentBody.Save(New String() {"Status", "Comments", "UpdatedAt", "UpdatedBy", "IsDeleted", "DeletedAt", "DeletedBy"}) Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao anular corpo de Processo!")
            MessageBox.Show("Erro ao anular corpo de Processo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' A failed commit is rolled back as well, so nothing from either save stays.
        If Not _modelContext.CommitTransaction() Then
            _modelContext.RollbackTransaction()
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao submeter transação!")
            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' The cancellation is logged only once the commit has succeeded.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ANULADO - Fatura de Adiantamento " & _downPaymentBody.DocumentCode & " Anulada! Motivo: " & motivo)

        ' Statistics are updated after the commit, outside the transaction. A failure here only
        ' warns the user, because the cancellation is already stored.
        Dim controller As New DocumentosController(My.Settings.BrirobexConnectionString, Principal.lblUser.Text)
        If Not controller.DownPaymentStatisticsUpdate(_downPaymentHeader) Then
            MessageBox.Show("Erro ao atualizar estatistica de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        ' True means the cancellation was committed, whether or not the statistics update
        ' succeeded.
        Return True

    End Function

End Class
