' Saves a document serial and the document types linked to it, taking values from the form's text
' boxes, combo boxes, date pickers, check boxes and two document-type grids, all inside one
' `_modelContext` transaction. When `_id` is positive, the serial and its existing lines are
' reloaded into `_serial` and `_serialDocTypeList`. The inputs are then checked, copied onto
' `_serial` and saved, and each grid row is matched to a line and either inserted or updated.
' `TmrCounters` is paused for the whole run. Every failure after the transaction opens rolls it
' back, writes a log line, shows a message, restarts the timer and returns False.
Imports System.Data.Common
Imports System
Imports BrirobexAT.SeriesWSProxy
Imports Brirobex.Model
Imports BrirobexComponents
Imports System.Math


Partial Public Class FrmSerial
    Inherits System.Windows.Forms.Form
#Region "Eventos"


#End Region

#Region "Métodos"

    ''' <summary>
    ''' Returns True only when the transaction commits. The order is fixed: open the transaction,
    ''' load the serial, validate, fill `_serial`, clear other defaults, save the serial, then save
    ''' its lines. Lines are saved last because they copy the serial's code, entity id and creation
    ''' stamps. Any False result leaves the database as it was before the call, apart from a failed
    ''' rollback.
    ''' </summary>
    Private Function _SaveData() As Boolean
        Dim dtToday As DateTime
        Dim strCurrentUser As String
        ' Stops the counters timer so its ticks cannot run while the transaction is open. Each
        ' return path below, success or failure, sets Enabled back to True before leaving.
        TmrCounters.Enabled = False
        ' There is no rollback on this branch, because no transaction was started. Every later
        ' failure calls `RollbackTransaction` before returning.
        If Not _modelContext.BeginTransaction() Then
            ' Log lines are written as "user : date - time @ form title - ERRO - message". The
            ' message matches the text of the MessageBox that follows.
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                              Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                              Me.Text & " " & "- ERRO - Erro ao iniciar transação!")
            MessageBox.Show("Erro ao iniciar transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True
            Return False
        End If

        ' A positive `_id` means an existing serial is being edited, so a new `SerialTable` is
        ' built for that id and replaces whatever `_serial` held. Otherwise `_serial` is used as
        ' the form already set it up.
        If _id > 0 Then
            ' Read serial and update
            _serial = New Model.SerialTable(_modelContext, _id, Nothing)
            ' `Refresh` fills the new `SerialTable` from storage. A False result means the row
            ' could not be read, so the save stops here.
            If Not _serial.Refresh() Then
                _modelContext.RollbackTransaction()
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                               Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                               Me.Text & " " & "- ERRO - Erro ao ler série de documentos!")
                MessageBox.Show("Erro ao ler série de documentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TmrCounters.Enabled = True

                Return False
            End If
            ' _serialDocTypeList holds the doc types associated with this serial
            _serialDocTypeList = _serial.GetLines()
            ' `GetLines` returns Nothing on failure. `_serialDocTypeList` is later looked up by
            ' line id (`ContainsKey`) to decide between inserting and updating each grid row.
            If IsNothing(_serialDocTypeList) Then
                _modelContext.RollbackTransaction()
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                               Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                               Me.Text & " " & "- ERRO - Erro ao ler tipos de documento de série!")
                MessageBox.Show("Erro ao ler tipos de documento de série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TmrCounters.Enabled = True

                Return False
            End If
        End If

        ' `GetValueOrDefault` turns a missing date into `DateTime.MinValue`, which the next check
        ' rejects. This date is stamped into `CreatedAt` or `UpdatedAt` further down.
        dtToday = _serial.GetDate().GetValueOrDefault()

        If dtToday = DateTime.MinValue Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter data do servidor!")
            MessageBox.Show("Erro ao obter data do servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        ' The user name shown on the main form is used as `CreatedBy` or `UpdatedBy`. A name that
        ' is empty or only spaces aborts the save.
        strCurrentUser = Principal.lblUser.Text
        If strCurrentUser.Trim.Length = 0 Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter utilizador!")
            MessageBox.Show("Erro ao obter utilizador!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        If IsNothing(_serial) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter dados de processo!")
            MessageBox.Show("Erro ao obter dados de processo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        ' The code is trimmed before every use, so a code made only of spaces counts as empty and
        ' is rejected.
        If String.IsNullOrWhiteSpace(TxtSerialCode.Text.Trim) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter código!")
            MessageBox.Show("Erro ao obter código!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        ' The trimmed code may have at most 8 characters. For example, "ABCDEFGH" (8) passes and
        ' "ABCDEFGHI" (9) fails. The same trimmed text becomes part of each new line's code as
        ' "doctype@code".
        If TxtSerialCode.Text.Trim.Length > 8 Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter código!")
            MessageBox.Show("Erro ao obter código!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        ' A description is required. Like the code, it is trimmed first.
        If String.IsNullOrWhiteSpace(TxtSerialDescription.Text.Trim) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Descrição!")
            MessageBox.Show("Erro ao obter Descrição!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        ' The trimmed description may have at most 255 characters. At 256 or more the save stops
        ' with the same message used for an empty description.
        If TxtSerialDescription.Text.Trim.Length > 255 Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Descrição!")
            MessageBox.Show("Erro ao obter Descrição!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        If IsNothing(CmbTypes.SelectedIndex) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Tipo!")
            MessageBox.Show("Erro ao obter Tipo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        ' An index of 0 or -1 is rejected, so the first entry of the types combo never counts as a
        ' choice. The accepted index itself is what gets stored in `Type` below.
        If CmbTypes.SelectedIndex <= 0 Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Tipo!")
            MessageBox.Show("Erro ao obter Tipo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        If IsNothing(CmbPeriods.SelectedIndex) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Periodo!")
            MessageBox.Show("Erro ao obter Periodo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        ' Same rule as for types: the first entry and "no selection" (-1) are both refused, and
        ' the index is stored as `Period`.
        If CmbPeriods.SelectedIndex <= 0 Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Periodo!")
            MessageBox.Show("Erro ao obter Periodo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        If IsNothing(DtpSerialBeginDate.Value) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Data Inicial!")
            MessageBox.Show("Erro ao obter Data Inicial!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        If IsNothing(DtpSerialEndDate.Value) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Data Final!")
            MessageBox.Show("Erro ao obter Data Final!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        If IsNothing(ChkSerialIsImport.Checked) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Informação de Importação!")
            MessageBox.Show("Erro ao obter Informação de Importação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        If IsNothing(ChkSerialIsBoxVAT.Checked) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Informação de Regime de Caixa!")
            MessageBox.Show("Erro ao obter Informação de Regime de Caixa!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        If IsNothing(ChkSerialIsActive.Checked) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Informação de Estado!")
            MessageBox.Show("Erro ao obter Informação de Estado!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        If IsNothing(dtToday) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Data de Servidor!")
            MessageBox.Show("Erro ao obter Data de Servidor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        If String.IsNullOrWhiteSpace(strCurrentUser) Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                           Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                           Me.Text & " " & "- ERRO - Erro ao obter Urtilizador!")
            MessageBox.Show("Erro ao obter obter Urtilizador!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If

        ' Copies the validated form values onto `_serial`. Nothing is written to storage until
        ' `Save` runs further down.
        With _serial
            .Code = TxtSerialCode.Text.Trim
            .Description = TxtSerialDescription.Text.Trim
            ' `Type` and `Period` hold the combo position, not the item text. Reordering the combo
            ' lists would change the meaning of values already stored.
            .Type = CmbTypes.SelectedIndex
            .Period = CmbPeriods.SelectedIndex
            .BeginDate = DtpSerialBeginDate.Value
            .EndDate = DtpSerialEndDate.Value
            .IsImport = ChkSerialIsImport.Checked
            .IsBoxVAT = ChkSerialIsBoxVAT.Checked
            ' An unchecked default box stores Nothing rather than False. A cleared default and a
            ' serial that was never the default therefore look the same, and only the chosen
            ' serial holds True.
            If Not ChkSerialIsDefault.Checked Then
                .IsDefault = Nothing
            Else
                .IsDefault = True
            End If
            .IsActive = ChkSerialIsActive.Checked
            .IsDeleted = False
            ' An ID of 0 marks a serial that has not been stored yet. It gets creation stamps and
            ' no update stamps. An existing serial keeps its creation stamps and only gets
            ' `UpdatedAt` and `UpdatedBy`.
            If _serial.ID = 0 Then
                .CreatedAt = dtToday
                .CreatedBy = strCurrentUser
                .UpdatedAt = Nothing
                .UpdatedBy = Nothing
            Else
                .UpdatedAt = dtToday
                .UpdatedBy = strCurrentUser
            End If
        End With

        ' If ck is default active then update others to false
        If _serial.IsDefault Then
            ' `blnExec` starts as False, so any outcome where `ExecuteNonQuery` does not report
            ' success counts as a failure.
            Dim blnExec As Boolean = False
            ' Sets `IsDefault` to NULL on every serial row, including this one, inside the same
            ' transaction. The `Save` that follows writes True back for this serial, leaving it as
            ' the only default. A rollback undoes the clearing too.
            _modelContext.ExecuteNonQuery("UPDATE serial SET IsDefault = NULL", Nothing, blnExec)
            If Not blnExec Then
                _modelContext.RollbackTransaction()
                ' The database failure is recorded through `LastException` before the user log
                ' line, which keeps the underlying error as well as the friendly message.
                _modelContext.LogException(_modelContext.LastException)
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                            Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                            Me.Text & " " & "- ERRO - Erro ao atribuir omissão a Série!")
                MessageBox.Show("Erro ao atribuir omissão a Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TmrCounters.Enabled = True

                Return False
            End If
        End If

        ' With no AT code yet, `Save(Nothing)` is used for the whole serial. Once an AT code
        ' exists, the other branch passes only `IsDefault`, `IsActive`, `UpdatedAt` and
        ' `UpdatedBy`. Edits to code, description, type, period, dates or flags are then not
        ' included in that call.
        If String.IsNullOrWhiteSpace(_serial.ATCode) Then
            If _serial.Save(Nothing) = False Then
                _modelContext.RollbackTransaction()
                _modelContext.LogException(_modelContext.LastException)
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                                Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                                Me.Text & " " & "- ERRO - Erro ao gravar Série!")
                MessageBox.Show("Erro ao gravar Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TmrCounters.Enabled = True

                Return False
            End If
        Else
            ' This call gets an explicit column list, unlike the `Save(Nothing)` branch above, so
            ' only those four fields are named for the update.
            If _serial.Save(New String() {"IsDefault", "IsActive", "UpdatedAt", "UpdatedBy"}) = False Then
                _modelContext.RollbackTransaction()
                _modelContext.LogException(_modelContext.LastException)
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                                Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                                Me.Text & " " & "- ERRO - Erro ao atualizar Série!")
                MessageBox.Show("Erro ao atualizar Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TmrCounters.Enabled = True

                Return False
            End If
        End If

        ' The first document-type grid. Rows whose doc type ID cell is Nothing, such as an empty
        ' new-row line, are skipped. Every other row is either inserted as a new line or has its
        ' default and active flags updated.
        For Each row As DataGridViewRow In DgvSerialDocType1.Rows
            ' If docType exists then update it
            If Not IsNothing(row.Cells("DgvSerialDocTypeDocTypeID1").Value) Then
                ' Find its ID using the docType ID
                Dim lineID As Integer = _serial.GetLineIDFromDocTypeID(CInt(row.Cells("DgvSerialDocTypeDocTypeID1").Value))
                ' `GetLineIDFromDocTypeID` reports a failed lookup as -1, which aborts the whole
                ' save. Any other value is checked against `_serialDocTypeList` to choose between
                ' insert and update.
                If lineID = -1 Then
                    _modelContext.RollbackTransaction()
                    _modelContext.LogException(_modelContext.LastException)
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                                    Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                                    Me.Text & " " & "- ERRO - Erro ao procurar ID de Tipo de Documento de Série!")
                    MessageBox.Show("Erro ao procurar ID de Tipo de Documento de Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    TmrCounters.Enabled = True

                    Return False
                End If
                ' The flag stays False unless the translator knows this doc type. In that case new
                ' lines get no AT document type code.
                Dim bIsATCompatible As Boolean = False
                Dim atDocType As TipoDocEnum
                ' The doc type ID is read as an Integer here, but the `DocTypeID` assigned below
                ' takes the raw cell value.
                Dim ourDocType As Integer = CInt(row.Cells("DgvSerialDocTypeDocTypeID1").Value)
                ' Enum.Parse receives the ID as text and also accepts numeric text that matches no
                ' named member. For example, an ID of 3 parses as "3" to TipoDocumento value 3.
                ' Only IDs present as keys in BrirobexATDocTypeTranslator count as AT compatible.
                If DocumentoCbTable.BrirobexATDocTypeTranslator.Keys.Contains(DirectCast([Enum].Parse(GetType(DocumentoCbTable.TipoDocumento), ourDocType), DocumentoCbTable.TipoDocumento)) Then
                    ' The same ID is parsed a second time to read the mapped `TipoDocEnum` value,
                    ' which is kept for the `ATDocTypeCode` of a new line.
                    atDocType = DocumentoCbTable.BrirobexATDocTypeTranslator(DirectCast([Enum].Parse(GetType(DocumentoCbTable.TipoDocumento), ourDocType), DocumentoCbTable.TipoDocumento))
                    bIsATCompatible = True
                End If

                ' if docType does not exist then create it
                If Not _serialDocTypeList.ContainsKey(lineID) Then
                    ' An insert path: the row's doc type has no entry in `_serialDocTypeList`
                    ' under the id returned above. `Init` runs before any field is set so the
                    ' later assignments are not overwritten.
                    Dim serialDocType As New Model.SerialDocTypeTable(_modelContext, Nothing, Nothing)
                    serialDocType.Init()
                    ' Builds the line code from the row's doc type code and the serial code. For
                    ' example, doc type "FT" on serial "S1" gives "FT@S1". Since the serial code
                    ' is at most 8 characters, the suffix is at most 9 characters including the
                    ' "@".
                    serialDocType.Code = row.Cells("DgcSerialDocTypeDocTypeCode1").Value & "@" & _serial.Code
                    serialDocType.ATCode = String.Empty
                    ' Read after the serial `Save` above, within the same transaction, so the line
                    ' points at the serial that was just written.
                    serialDocType.SerialID = _serial.EntityId()
                    serialDocType.SerialCode = _serial.Code
                    serialDocType.DocTypeID = row.Cells("DgvSerialDocTypeDocTypeID1").Value
                    serialDocType.DocTypeCode = row.Cells("DgcSerialDocTypeDocTypeCode1").Value
                    If bIsATCompatible = False Then
                        serialDocType.ATDocTypeCode = Nothing
                    Else
                        ' Stores the member name of the mapped `TipoDocEnum` value as text, not
                        ' its numeric value. Doc types without a mapping keep Nothing.
                        serialDocType.ATDocTypeCode = atDocType.ToString()
                    End If
                    ' A new line starts its numbering at 1, with the counter also at 1 and no
                    ' counter update stamps.
                    serialDocType.Start = 1
                    serialDocType.Counter = 1
                    serialDocType.CounterUpdatedAt = Nothing
                    serialDocType.CounterUpdatedBy = Nothing
                    ' The grid's check box value is used directly. Unchecked becomes Nothing and
                    ' checked becomes True, the same convention the serial uses for `IsDefault`.
                    If Not row.Cells("DgcSerialDocTypeIsDefault1").Value Then
                        serialDocType.IsDefault = Nothing
                    Else
                        serialDocType.IsDefault = True
                    End If
                    serialDocType.IsActive = row.Cells("DgcSerialDocTypeIsActive1").Value
                    serialDocType.IsDeleted = False
                    ' New lines copy the serial's creation stamps instead of using `dtToday`. For
                    ' a serial being edited, these are the serial's original creation time and
                    ' user, not the time of this save.
                    serialDocType.CreatedAt = _serial.CreatedAt
                    serialDocType.CreatedBy = _serial.CreatedBy
                    serialDocType.UpdatedAt = Nothing
                    serialDocType.UpdatedBy = Nothing
                    serialDocType.DeletedAt = Nothing
                    serialDocType.DeletedBy = Nothing

                    ' A failed insert rolls back everything done so far, including the serial save
                    ' and any lines already written from either grid.
                    If serialDocType.Save(Nothing) = False Then
                        _modelContext.RollbackTransaction()
                        _modelContext.LogException(_modelContext.LastException)
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                                        Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                                        Me.Text & " " & "- ERRO - Erro ao gravar Tipo de Documento de Série!")
                        MessageBox.Show("Erro ao gravar Tipo de Documento de Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        TmrCounters.Enabled = True

                        Return False
                    End If
                    serialDocType = Nothing
                Else
                    ' load serial doc type item from ID
                    Dim serialDocType As New Model.SerialDocTypeTable(_modelContext, lineID, Nothing)
                    ' An update path: the existing line is reloaded by its id so that only the two
                    ' flags below change on it.
                    If serialDocType.Refresh() = False Then
                        _modelContext.RollbackTransaction()
                        _modelContext.LogException(_modelContext.LastException)
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                                        Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                                        Me.Text & " " & "- ERRO - Erro ao ler Tipo de Documento de Série!")
                        MessageBox.Show("Erro ao ler Tipo de Documento de Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        TmrCounters.Enabled = True

                        Return False
                    End If

                    ' update serial doctype item fields
                    If Not row.Cells("DgcSerialDocTypeIsDefault1").Value Then
                        serialDocType.IsDefault = Nothing
                    Else
                        serialDocType.IsDefault = True
                    End If
                    ' Only `IsDefault` and `IsActive` follow the grid for existing lines. Code,
                    ' counter, start and AT fields stay as loaded, and the save that follows names
                    ' just those two columns.
                    serialDocType.IsActive = row.Cells("DgcSerialDocTypeIsActive1").Value

                    ' update serial doc item
                    If serialDocType.Save(New String() {"IsDefault", "IsActive"}) = False Then
                        _modelContext.RollbackTransaction()
                        _modelContext.LogException(_modelContext.LastException)
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                                        Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                                        Me.Text & " " & "- ERRO - Erro ao gravar Tipo de Documento de Série!")
                        MessageBox.Show("Erro ao gravar Tipo de Documento de Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        TmrCounters.Enabled = True

                        Return False
                    End If
                    serialDocType = Nothing
                End If
            End If
        Next

        ' The second document-type grid, handled exactly like the first but using the column names
        ' ending in 2. Both grids write into the same serial and transaction, and commit happens
        ' only after both loops finish.
        For Each row As DataGridViewRow In DgvSerialDocType2.Rows

            ' If docType exists then update it
            If Not IsNothing(row.Cells("DgvSerialDocTypeDocTypeID2").Value) Then
                ' Find its ID using the docType ID
                Dim id As Integer = _serial.GetLineIDFromDocTypeID(CInt(row.Cells("DgvSerialDocTypeDocTypeID2").Value))
                ' As in the first grid, -1 from the lookup means the line id could not be found,
                ' and the whole save is abandoned.
                If id = -1 Then
                    _modelContext.RollbackTransaction()
                    _modelContext.LogException(_modelContext.LastException)
                    Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                                    Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                                    Me.Text & " " & "- ERRO - Erro ao procurar ID de Tipo de Documento de Série!")
                    MessageBox.Show("Erro ao procurar ID de Tipo de Documento de Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    TmrCounters.Enabled = True

                    Return False
                End If
                Dim bIsATCompatible As Boolean = False
                Dim atDocType As TipoDocEnum
                Dim ourDocType As Integer = CInt(row.Cells("DgvSerialDocTypeDocTypeID2").Value)
                ' Same `Enum.Parse` and translator lookup as in the first grid. An ID absent from
                ' the translator keys leaves `bIsATCompatible` False and `ATDocTypeCode` Nothing.
                If DocumentoCbTable.BrirobexATDocTypeTranslator.Keys.Contains(DirectCast([Enum].Parse(GetType(DocumentoCbTable.TipoDocumento), ourDocType), DocumentoCbTable.TipoDocumento)) Then
                    atDocType = DocumentoCbTable.BrirobexATDocTypeTranslator(DirectCast([Enum].Parse(GetType(DocumentoCbTable.TipoDocumento), ourDocType), DocumentoCbTable.TipoDocumento))
                    bIsATCompatible = True
                End If

                ' if docType does not exist then create it
                If Not _serialDocTypeList.ContainsKey(id) Then
                    ' Insert path for a second-grid row whose line id is not yet in
                    ' `_serialDocTypeList`, built the same way as in the first grid.
                    Dim serialDocType As New Model.SerialDocTypeTable(_modelContext, Nothing, Nothing)
                    serialDocType.Init()
                    ' The same "doctype@serialcode" pattern as the first grid. For example, "NC"
                    ' on serial "S1" gives "NC@S1".
                    serialDocType.Code = row.Cells("DgcSerialDocTypeDocTypeCode2").Value & "@" & _serial.Code
                    serialDocType.ATCode = String.Empty
                    serialDocType.SerialID = _serial.EntityId()
                    serialDocType.SerialCode = _serial.Code
                    serialDocType.DocTypeID = row.Cells("DgvSerialDocTypeDocTypeID2").Value
                    serialDocType.DocTypeCode = row.Cells("DgcSerialDocTypeDocTypeCode2").Value
                    If bIsATCompatible = False Then
                        serialDocType.ATDocTypeCode = Nothing
                    Else
                        serialDocType.ATDocTypeCode = atDocType.ToString()
                    End If

                    ' New lines again start at 1, with no counter update stamps.
                    serialDocType.Start = 1
                    serialDocType.Counter = 1
                    serialDocType.CounterUpdatedAt = Nothing
                    serialDocType.CounterUpdatedBy = Nothing
                    If Not row.Cells("DgcSerialDocTypeIsDefault2").Value Then
                        serialDocType.IsDefault = Nothing
                    Else
                        serialDocType.IsDefault = True
                    End If
                    serialDocType.IsActive = row.Cells("DgcSerialDocTypeIsActive2").Value
                    serialDocType.IsDeleted = False
                    ' Creation stamps come from the serial, matching first-grid lines created in
                    ' the same save.
                    serialDocType.CreatedAt = _serial.CreatedAt
                    serialDocType.CreatedBy = _serial.CreatedBy
                    serialDocType.UpdatedAt = Nothing
                    serialDocType.UpdatedBy = Nothing
                    serialDocType.DeletedAt = Nothing
                    serialDocType.DeletedBy = Nothing

                    If serialDocType.Save(Nothing) = False Then
                        _modelContext.RollbackTransaction()
                        _modelContext.LogException(_modelContext.LastException)
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                                        Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                                        Me.Text & " " & "- ERRO - Erro ao gravar Tipo de Documento de Série!")
                        MessageBox.Show("Erro ao gravar Tipo de Documento de Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        TmrCounters.Enabled = True

                        Return False
                    End If
                    serialDocType = Nothing
                Else
                    ' load serial doc type item from ID
                    Dim serialDocType As New Model.SerialDocTypeTable(_modelContext, id, Nothing)
                    ' The existing line must reload successfully before its flags are changed. A
                    ' failed read rolls back the whole transaction.
                    If serialDocType.Refresh() = False Then
                        _modelContext.RollbackTransaction()
                        _modelContext.LogException(_modelContext.LastException)
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                                        Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                                        Me.Text & " " & "- ERRO - Erro ao ler Tipo de Documento de Série!")
                        MessageBox.Show("Erro ao ler Tipo de Documento de Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        TmrCounters.Enabled = True

                        Return False
                    End If

                    ' update serial doctype item fields
                    If Not row.Cells("DgcSerialDocTypeIsDefault2").Value Then
                        serialDocType.IsDefault = Nothing
                    Else
                        serialDocType.IsDefault = True
                    End If
                    ' As in the first grid, only the default and active flags of an existing line
                    ' are taken from the row and saved.
                    serialDocType.IsActive = row.Cells("DgcSerialDocTypeIsActive2").Value

                    ' update serial doc item
                    If serialDocType.Save(New String() {"IsDefault", "IsActive"}) = False Then
                        _modelContext.RollbackTransaction()
                        _modelContext.LogException(_modelContext.LastException)
                        Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                                        Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                                        Me.Text & " " & "- ERRO - Erro ao gravar Tipo de Documento de Série!")
                        MessageBox.Show("Erro ao gravar Tipo de Documento de Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        TmrCounters.Enabled = True

                        Return False
                    End If
                    serialDocType = Nothing
                End If
            End If
        Next

        ' All the serial and line writes become permanent only here. If commit fails, a rollback
        ' is still attempted before reporting the error.
        If Not _modelContext.CommitTransaction() Then
            _modelContext.RollbackTransaction()
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & _
                                            Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & _
                                            Me.Text & " " & "- ERRO - Erro ao submeter transação!")
            MessageBox.Show("Erro ao submeter transação!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TmrCounters.Enabled = True

            Return False
        End If
        ' Success path: the timer is restarted and True is returned, with `_serial` left holding
        ' the values just saved.
        TmrCounters.Enabled = True
        Return True
    End Function

#End Region
End Class
