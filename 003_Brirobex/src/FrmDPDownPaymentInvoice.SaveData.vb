' Saves a down-payment invoice inside one database transaction. It re-reads the down-payment
' process and refuses to save when the process is cancelled, closed, or already has a down-payment
' credit note. It then maps the form values onto a document header, saves it, and maps and saves a
' single document line. It then saves the down-payment body record and writes that body's id back
' into the header. A new record (_id = 0) gets a generated code and full inserts, while an
' existing one saves only listed columns. Each failure before the commit rolls back, logs, warns
' and returns False; after the commit the form reloads itself.
Imports Brirobex.Model
Imports Brirobex.BaseWindowForms
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.Editors.DateTimeAdv
Imports MessageBox = BrirobexComponents.MessageBox

Partial Public Class FrmDPDownPaymentInvoice
    Inherits System.Windows.Forms.Form

#Region "Guardar Dados"

    ''' <summary>
    ''' Returns True only when the commit and the reload both succeed. isSilent suppresses only the
    ''' final success message; error messages are always shown. The save order matters: the line
    ''' takes the header's Codigo_Auto, the line barcode needs the line's EntityId, and the header's
    ''' DownPaymentBodyID needs the body's EntityId, so each record is saved before the next one
    ''' reads from it.
    ''' </summary>
    Private Function _SaveData(Optional ByVal isSilent As Boolean = False) As Boolean

#Region "Iniciar transação"

        'Iniciar transação
        If Not _modelContext.BeginTransaction() Then
            ' No transaction exists yet, so this branch only logs and warns. Every log line below
            ' uses the same shape: user, date, time, form title, "ERRO" and the message.
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao iniciar transação!")
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Atualizar processo
        If Not _downPaymentHeader.Refresh() Then
            ' The header is refreshed after the transaction begins, so the status, active and
            ' credit-note checks below use the refreshed values.
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao atualizar Processo!")
            MessageBox.Show("Erro ao atualizar Processo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' Status "A" is tested before IsActive, so a cancelled process gets its own message rather
        ' than the "closed" one.
        If _downPaymentHeader.Status = "A" Then  'Anulado
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O processo encontra-se anulado!")
            MessageBox.Show("Erro: O processo encontra-se anulado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Validar Estado do Processo
        If Not _downPaymentHeader.IsActive Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - O processo encontra-se fechado!")
            MessageBox.Show("Erro: O processo encontra-se fechado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Verificar Fatura de Anulação de Adiantamento
        Dim _count As Integer = _downPaymentHeader.GetDownPaymentCreditNoteNCount

        ' A count of -1 means the lookup itself failed, and any positive count blocks the save.
        ' Only a count of exactly 0 lets the save continue.
        If _count = -1 Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Ao verificar existência de Notas de Crédito de Adiantamento!")
            MessageBox.Show("Erro ao verificar existência de Notas de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        ElseIf _count > 0 Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Não é possível adicionar Faturas de Adiantamento, pois já existe uma Nota de Crédito de Adiantamento!")
            MessageBox.Show("Não é possível adicionar Faturas de Adiantamento, pois já existe uma Nota de Crédito de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

#End Region

        ' A Nothing from GetDate becomes DateTime.MinValue, which the next check rejects. This one
        ' timestamp feeds every date and audit field below, so all of them agree.
        Dim _date As DateTime = If(_downPaymentHeader.GetDate, DateTime.MinValue)

        If _date = DateTime.MinValue Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter data do servidor!")
            MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' A blank user name is rejected because the name is written into PagoPor, Criado or
        ' Modificado, and CreatedBy or UpdatedBy.
        If Principal.lblUser.Text.Trim.Length = 0 Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao obter utilizador!")
            MessageBox.Show("Erro ao obter utilizador!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Mapear Dados para documento
        Try
            ' All six date fields receive the same timestamp; only Hora_Carga is a separate text
            ' value.
            With _documentoCb
                .Data_Inicio = _date
                .DataEmissao = _date
                .Data_Conclusao = _date
                .DataVencimento = _date
                .DataPago = _date
                .Data_Carga = _date
                ' The hour and minute are zero-padded, so 9 and 5 become "09:05".
                .Hora_Carga = _date.Hour.ToString.PadLeft(2, "0") & ":" & _date.Minute.ToString.PadLeft(2, "0")
                ' A comment that is blank after trimming is stored as Nothing, not as an empty
                ' string.
                .Observacoes = If(Me.TxtComments.Text.Trim.Length = 0, Nothing, Me.TxtComments.Text.Trim)
                .Valor_Base = Me.NumValuesAmount.Value
                .ValorTotal = Me.NumValuesAmount.Value
                ' VAT is the amount times the rate percentage, rounded to 3 decimals. For example,
                ' 12.34 at Taxa 23 gives 2.8382, which rounds to 2.838.
                .ValorIva = Math.Round(Me.NumValuesAmount.Value * (_vatType.Taxa / 100), 3, MidpointRounding.AwayFromZero)
                ' Continuing the example, GrandTotal3D = 12.34 + 2.838 = 15.178 and GrandTotal
                ' rounds it to 15.18. Total_Sem_Retencao repeats the already rounded GrandTotal.
                .GrandTotal3D = .ValorTotal + .ValorIva
                .GrandTotal = Math.Round(.GrandTotal3D.Value, 2, MidpointRounding.AwayFromZero)
                .Total_Sem_Retencao = Math.Round(.GrandTotal.Value, 2, MidpointRounding.AwayFromZero)
                .PagoPor = Principal.lblUser.Text
                ' The series stored is the Value of the key/value pair selected in the combo box.
                .Serie = CType(Me.CmbDocumentSerie.SelectedItem, KeyValuePair(Of Object, Object)).Value
                If _id = 0 Then
                    Dim _new As Integer = 0
                    ' _new starts at 0 and is what intNumero receives after this call. The
                    ' returned code also becomes the payment code and the barcode text.
                    Dim _code As String = DocumentoCbTable.GetTempNextCode2(_modelContext, .Tipo_Doc, True, _new)
                    .Codigo = _code
                    .intNumero = _new
                    .CodPagamento = .Codigo
                    .CBarras = "*O-" & .Codigo & "*"
                    ' The creation stamp has the form "user : d/m/yyyy - HH:mm". Day and month are
                    ' not padded, while hour and minute are.
                    .Criado = Principal.lblUser.Text & " : " & _date.Day.ToString & "/" & _date.Month.ToString & "/" & _date.Year.ToString & " - " & _date.Hour.ToString.PadLeft(2, "0") & ":" & _date.Minute.ToString.PadLeft(2, "0")
                Else
                    ' An edit sets only Modificado. Codigo, intNumero, CBarras and Criado keep the
                    ' values already held.
                    .Modificado = Principal.lblUser.Text & " : " & _date.Day.ToString & "/" & _date.Month.ToString & "/" & _date.Year.ToString & " - " & _date.Hour.ToString.PadLeft(2, "0") & ":" & _date.Minute.ToString.PadLeft(2, "0")
                End If
            End With
        Catch ex As Exception
            ' Any exception while mapping, including one from code generation, aborts the whole
            ' transaction.
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao mapear dados para Fatura de Adiantamento (cabeçalho documento)!")
            MessageBox.Show("Erro ao mapear dados para Fatura de Adiantamento (cabeçalho documento)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try

        'Validar Dados
        If Not _ValidateHeaderData() Then
            ' Validation runs after mapping, so it checks the exact values about to be saved.
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao validar dados de Fatura de Adiantamento!")
            MessageBox.Show("Erro ao validar dados de Fatura de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Gravar Documento
        Dim _res As Boolean = False
        If _id = 0 Then
            _res = _documentoCb.Save()
        Else
            ' On edit, only these columns are written. Data_Carga and Hora_Carga are assigned
            ' above but are not in this list, so an edit keeps their stored values. A field added
            ' to the mapping must also be added here, or it will be saved only on insert.
            _res = _documentoCb.Save(New String() {"Data_Inicio",
                                                   "DataEmissao",
                                                   "Data_Conclusao",
                                                   "DataVencimento",
                                                   "DataPago",
                                                   "Observacoes",
                                                   "Valor_Base",
                                                   "ValorTotal",
                                                   "ValorIva",
                                                   "Total_Sem_Retencao",
                                                   "GrandTotal",
                                                   "GrandTotal3D",
                                                   "PagoPor",
                                                   "Modificado",
                                                   "Serie"})
        End If
        If Not _res Then
            ' LastException is logged before the rollback.
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao gravar Fatura de Adiantamento!")
            MessageBox.Show("Erro ao gravar Fatura de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Mapear Dados Para Linha do Documento
        Try
            With _documentoLn
                ' The line description is the prefix label, one space, then the trimmed
                ' description text.
                .Descricao = LblDocumentDescriptionPrefix.Text.Trim & " " & TxtDocumentDescription.Text.Trim
                ' The document has a single line, so every price field on the line equals the
                ' header's net total.
                .PrecoBase = _documentoCb.ValorTotal
                .Preco_M2 = _documentoCb.ValorTotal
                .Preco_Unit = _documentoCb.ValorTotal
                .Preco_Total = _documentoCb.ValorTotal
                .Valor_Iva = _documentoCb.ValorIva
                If _id = 0 Then
                    ' Codigo_Auto is read after the header save above, which is why the header
                    ' must be saved before the line is mapped.
                    .Codigo = _documentoCb.Codigo_Auto
                End If
            End With
        Catch ex As Exception
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao mapear dados para Fatura de Adiantamento (corpo documento)!")
            MessageBox.Show("Erro ao mapear dados para Fatura de Adiantamento (corpo documento)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try

        'Validar Dados
        If Not _ValidateBodyData() Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao validar dados de corpo de Fatura de Adiantamento!")
            MessageBox.Show("Erro ao validar dados de corpo de Fatura de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Gravar Linha do Documento
        _res = False
        If _id = 0 Then
            _res = _documentoLn.Save()
        Else
            ' An edit rewrites only the description, prices and VAT; Codigo, LineOrder and CBarras
            ' stay as first saved.
            _res = _documentoLn.Save({"Descricao",
                                      "PrecoBase",
                                      "Preco_M2",
                                      "Preco_Unit",
                                      "Preco_Total",
                                      "Valor_Iva"})
        End If
        If Not _res Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao gravar corpo de Fatura de Adiantamento!")
            MessageBox.Show("Erro ao gravar corpo de Fatura de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Atualizar Codigo de Barras de Linha de Documento
        If _id = 0 Then
            ' LineOrder and the barcode depend on the line's EntityId, which exists only after the
            ' insert, so a second save is needed. An EntityId of 57 gives "*L-57*".
            _documentoLn.LineOrder = _documentoLn.EntityId
            _documentoLn.CBarras = "*L-" & _documentoLn.EntityId & "*"
            _res = _documentoLn.Save({"LineOrder", "CBarras"})
            If Not _res Then
                _modelContext.LogException(_modelContext.LastException)
                _modelContext.RollbackTransaction()
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao atualizar codigo de barras de corpo de Fatura de Adiantamento!")
                MessageBox.Show("Erro ao atualizar codigo de barras de corpo de Fatura de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        End If

        'Mapear Dados Para Corpo de Down Payment
        Try
            With _downPaymentBody
                ' The body copies its totals from the header. Total takes the 3-decimal
                ' GrandTotal3D, not the rounded GrandTotal. IsIssued and Status take whatever
                ' Emitir and InvoiceStatus already hold, because this method does not set them.
                .TaxAmount = _documentoCb.ValorIva
                .Amount = _documentoCb.ValorTotal
                .Total = _documentoCb.GrandTotal3D
                .IsIssued = _documentoCb.Emitir
                .IssueDate = _documentoCb.DataEmissao
                .Comments = _documentoCb.Observacoes
                .Status = _documentoCb.InvoiceStatus
                If _id = 0 Then
                    ' DocumentID and DocumentCode are set only on insert, linking the body to the
                    ' header saved earlier.
                    .DocumentID = _documentoCb.Codigo_Auto
                    .DocumentCode = _documentoCb.Codigo
                    .CreatedAt = _date
                    .CreatedBy = Principal.lblUser.Text
                Else
                    .UpdatedAt = _date
                    .UpdatedBy = Principal.lblUser.Text
                End If
            End With
        Catch ex As Exception
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao mapear dados para Fatura de Adiantamento!")
            MessageBox.Show("Erro ao mapear dados para Fatura de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try

        _res = False
        If _id = 0 Then
            _res = _downPaymentBody.Save()
        Else
            ' On edit, the body's link and creation fields stay untouched; only totals, issue
            ' data, comments, status and the update stamp are written.
            _res = _downPaymentBody.Save({"TaxAmount",
                                          "Amount",
                                          "Total",
                                          "IsIssued",
                                          "IssueDate",
                                          "Comments",
                                          "Status",
                                          "UpdatedAt",
                                          "UpdatedBy"})
        End If

        If Not _res Then
            _modelContext.LogException(_modelContext.LastException)
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao gravar corpo de Fatura de Adiantamento!")
            MessageBox.Show("Erro ao gravar corpo de Fatura de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' These two updates run after the line is saved. Their failures roll back and log without
        ' calling LogException.
        If Not _documentoLn.UpdateRIsencao() Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao atualizar regime de isenção de IVA da linha do documento!")
            MessageBox.Show("Erro ao atualizar regime de isenção de IVA da linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        If Not _documentoLn.UpdateCtrCustos() Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao atualizar centro de custos da linha do documento!")
            MessageBox.Show("Erro ao atualizar centro de custos da linha do documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Gravar ID de Corpo de Down Payment no cabeçalho de documento
        _documentoCb.DownPaymentBodyID = _downPaymentBody.EntityId
        ' The header is saved a third time, here only to store the body's EntityId, which is known
        ' only after the body save. This runs on edits too.
        If _documentoCb.Save(New String() {"DownPaymentBodyID"}) = False Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao atualizar ID de corpo de adiantamento no documento!")
            MessageBox.Show("Erro ao atualizar ID de corpo de adiantamento no documento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Processar transação
        If Not _modelContext.CommitTransaction() Then
            ' A failed commit is still followed by an explicit rollback before returning.
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString() & " - " & Now.ToLongTimeString() & " @ " & Me.Text & " - ERRO - Erro ao submeter transação!")
            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        ' _id now holds the down-payment body id, not the document header id, so any later call to
        ' _SaveData takes the update branches.
        _id = CType(_downPaymentBody.EntityId, Int64)

        'Recarga de Dados
        If Not _LoadData(True) Then
            ' The data is already committed here, so there is no rollback. A reload failure still
            ' returns False even though the save succeeded.
            _modelContext.LogException(_modelContext.LastException)
            MessageBox.Show("Erro ao ler Fatura de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Mensagem de sucesso
        If Not isSilent Then
            ' DocumentCode is read after the reload, so the message shows the code as stored.
            MessageBox.Show("Fatura de Adiantamento " & _downPaymentBody.DocumentCode & " Gravada!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        Return True

    End Function

#End Region

End Class
