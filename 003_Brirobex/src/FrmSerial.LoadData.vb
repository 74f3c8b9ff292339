' Fills the serial edit form from a SerialTable and its per-document-type lines, and saves on
' request. When _id is zero it builds a new serial for the current calendar year with an empty
' line dictionary. Otherwise it reads the record and its lines through the model context. The
' header fields and audit labels are copied from the serial. Each line is then written into
' whichever rows of the two grids (invoices/credit notes and receipts/payments) carry the same
' DocTypeID, and _ApplyFormMode runs last. Grid rows are only updated, never added, so a line
' shows only if its row already exists.
Imports DevComponents.DotNetBar.Controls
Imports BrirobexComponents
Imports Brirobex.Model

Partial Public Class FrmSerial
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False after logging and showing a warning when the serial or its lines cannot be
    ''' read, leaving the controls unfilled; returns True once every control is set.
    ''' </summary>
    Private Function _LoadData() As Boolean
        ' A zero _id marks a serial not yet stored, so defaults are built instead of reading the
        ' database.
        If Me._id = 0 Then
            Me._serial = New SerialTable(Me._modelContext)
            With Me._serial
                .Init()
                .Code = String.Empty
                .Description = String.Empty
                .Type = 1
                .Period = 1
                ' The new serial covers the whole current year, from January 1 to December 31.
                .BeginDate = New Date(Now.Year, 1, 1)
                .EndDate = New Date(Now.Year, 12, 31)
                .ATCode = Nothing
                .IsImport = False
                .IsBoxVAT = False
                .IsDefault = False
                .IsActive = True
                .IsDeleted = False
                .CreatedAt = Now
                ' The creator is the trimmed user name shown on the main form.
                .CreatedBy = Principal.lblUser.Text.Trim()
                .UpdatedAt = Nothing
                .UpdatedBy = Nothing
                .DeletedAt = Nothing
                .DeletedBy = Nothing
            End With
            ' An empty dictionary makes both grid loops below run zero times, so the grids keep
            ' their existing values.
            Me._serialDocTypeList = New Dictionary(Of String, SerialDocTypeTable)
        Else
            Me._serial = New SerialTable(Me._modelContext, Me._id)
            If Not Me._serial.Refresh() Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler série de documentos!")
                BrirobexComponents.MessageBox.Show("Erro ao ler série de documentos!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
            Me._serialDocTypeList = Me._serial.GetLines()
            ' Only Nothing counts as a failure here; an empty dictionary is accepted and leaves
            ' the grids untouched.
            If IsNothing(Me._serialDocTypeList) Then
                Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler série de documentos!")
                BrirobexComponents.MessageBox.Show("Erro ao ler tipos de documento de série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If
        End If

        With Me._serial
            'main
            Me.TxtSerialCode.Text = If(IsNothing(.Code), String.Empty, .Code)
            Me.TxtSerialDescription.Text = If(IsNothing(.Description), String.Empty, .Description)
            ' Period is used directly as the combo index, so a new serial (Period 1) selects the
            ' second entry; the value must be within the combo's item range or WinForms throws.
            Me.CmbPeriods.SelectedIndex = If(Not IsNothing(.Period), .Period, 0)
            Me.DtpSerialBeginDate.Value = If(IsNothing(.BeginDate), New Date(Date.Now.Year, 1, 1), .BeginDate)
            Me.DtpSerialEndDate.Value = If(IsNothing(.EndDate), New Date(Date.Now.Year, 12, 31), .EndDate)
            ' Type is used as an index in the same way as Period.
            Me.CmbTypes.SelectedIndex = If(Not IsNothing(.Type), .Type, 0)
            Me.ChkSerialIsBoxVAT.Checked = If(Not IsNothing(.IsBoxVAT), .IsBoxVAT, False)
            Me.ChkSerialIsImport.Checked = If(Not IsNothing(.IsImport), .IsImport, False)
            Me.ChkSerialIsActive.Checked = If(Not IsNothing(.IsActive), .IsActive, False)
            Me.ChkSerialIsDefault.Checked = If(IsNothing(.IsDefault), False, .IsDefault)
            'audit
            If Not IsNothing(.CreatedBy) Then
                Me.LblMainCreated.Visible = True
                Me.LblMainCreatedAt.Visible = True
                Me.LblMainCreatedSeparator.Visible = True
                Me.LblMainCreatedBy.Visible = True
                Me.LblMainCreatedAt.Text = CStr(.CreatedAt)
                Me.LblMainCreatedBy.Text = .CreatedBy
            End If
            If Not IsNothing(.UpdatedBy) Then
                Me.LblMainSeparator1.Visible = True
                Me.LblMainUpdated.Visible = True
                Me.LblMainUpdatedAt.Visible = True
                Me.LblMainUpdatedSeparator.Visible = True
                Me.LblMainUpdatedBy.Visible = True
                ' Reading .Value assumes UpdatedAt is filled whenever UpdatedBy is.
                Me.LblMainUpdatedAt.Text = CStr(.UpdatedAt.Value)
                Me.LblMainUpdatedBy.Text = .UpdatedBy
            End If
            If Not IsNothing(.DeletedBy) Then
                Me.LblMainSeparator2.Visible = True
                Me.LblMainDeleted.Visible = True
                Me.LblMainDeletedAt.Visible = True
                Me.LblMainDeletedSeparator.Visible = True
                Me.LblMainDeletedBy.Visible = True
                ' Reading .Value likewise assumes DeletedAt is filled whenever DeletedBy is.
                Me.LblMainDeletedAt.Text = CStr(.DeletedAt.Value)
                Me.LblMainDeletedBy.Text = .DeletedBy
            End If
        End With

        'lines
        'faturas/notas de crédito
        With Me.DgvSerialDocType1
            ' For each line, the grid rows are scanned for the first row whose ID cell equals the
            ' line's DocTypeID. Exit For stops at that row, and a line with no matching row is
            ' skipped.
            For Each row As SerialDocTypeTable In Me._serialDocTypeList.Values
                For i As Integer = 0 To Me.DgvSerialDocType1.Rows.Count - 1
                    If .Rows(i).Cells("DgvSerialDocTypeDocTypeID1").Value = row.DocTypeID Then
                        .Rows(i).Cells("DgcSerialDocTypeATDocTypeCode1").Value = row.ATDocTypeCode
                        .Rows(i).Cells("DgcSerialDocTypeATCode1").Value = row.ATCode
                        .Rows(i).Cells("DgcSerialDocTypeStart1").Value = row.Start
                        .Rows(i).Cells("DgcSerialDocTypeCounter1").Value = row.Counter
                        ' The stamp is cleared unless both date and user are present; otherwise it
                        ' reads as the "yyyy-MM-dd HH:mm:ss" date, then " .: ", then the user.
                        If IsNothing(row.UpdatedAt) Or IsNothing(row.UpdatedBy) Then
                            .Rows(i).Cells("DgcSerialDocTypeCounterUpdated1").Value = Nothing
                        Else
                            .Rows(i).Cells("DgcSerialDocTypeCounterUpdated1").Value = row.UpdatedAt.Value.ToString("yyyy-MM-dd HH:mm:ss") & " .: " & row.UpdatedBy
                        End If
                        .Rows(i).Cells("DgcSerialDocTypeIsActive1").Value = row.IsActive
                        .Rows(i).Cells("DgcSerialDocTypeIsDefault1").Value = row.IsDefault
                        Exit For
                    End If
                Next
            Next
        End With

        'recibos/pagamentos
        With Me.DgvSerialDocType2
            ' Every line is also checked against this grid, so a DocTypeID that appears in both
            ' grids is written to both.
            For Each row As SerialDocTypeTable In Me._serialDocTypeList.Values
                For i As Integer = 0 To Me.DgvSerialDocType2.Rows.Count - 1
                    If .Rows(i).Cells("DgvSerialDocTypeDocTypeID2").Value = row.DocTypeID Then
                        .Rows(i).Cells("DgcSerialDocTypeATDocTypeCode2").Value = row.ATDocTypeCode
                        .Rows(i).Cells("DgcSerialDocTypeATCode2").Value = row.ATCode
                        .Rows(i).Cells("DgcSerialDocTypeStart2").Value = row.Start
                        .Rows(i).Cells("DgcSerialDocTypeCounter2").Value = row.Counter
                        If IsNothing(row.UpdatedAt) Or IsNothing(row.UpdatedBy) Then
                            .Rows(i).Cells("DgcSerialDocTypeCounterUpdated2").Value = Nothing
                        Else
                            .Rows(i).Cells("DgcSerialDocTypeCounterUpdated2").Value = row.UpdatedAt.Value.ToString("yyyy-MM-dd HH:mm:ss") & " .: " & row.UpdatedBy
                        End If
                        .Rows(i).Cells("DgcSerialDocTypeIsActive2").Value = row.IsActive
                        .Rows(i).Cells("DgcSerialDocTypeIsDefault2").Value = row.IsDefault
                        Exit For
                    End If
                Next
            Next
        End With

        ' Runs after all values are in place, so mode-dependent settings act on the filled
        ' controls.
        _ApplyFormMode()

        Return True
    End Function

    ''' <summary>
    ''' Both a missing result and an empty list come back as Nothing, so callers need to test only
    ''' for Nothing.
    ''' </summary>
    Private Function LoadDocumentTypes() As Dictionary(Of String, TiposDocumentosTable)
        Dim _context As New EntityContext(Of TiposDocumentosTable)(Me._modelContext, New TiposDocumentosTable(Me._modelContext))
        Dim _records As Dictionary(Of String, TiposDocumentosTable) = _context.List()
        If IsNothing(_records) Then
            Return Nothing
        ElseIf _records.Count = 0 Then
            Return Nothing
        Else
            Return _records
        End If
    End Function

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        ' The save attempt is logged before _SaveData runs, whatever its outcome.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - GRAVAR")
        ' The form closes only on a successful save; on failure it stays open with the user's
        ' edits.
        If Me._SaveData() Then
            Me.Close()
        End If
    End Sub

End Class
