Imports BrirobexComponents

' Handlers of the series form's toolbar, grids, context menus and counter timer.
Partial Public Class FrmSerial
    Inherits System.Windows.Forms.Form

    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Marks the open series deleted and inactive (IsDeleted, DeletedAt, DeletedBy), as the list
    ''' of series shows deleted series, then reloads it.
    ''' </summary>
    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        If _id = 0 OrElse IsNothing(_serial) Then Exit Sub
        If MessageBox.Show("Pretende apagar a série " & _serial.Code & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub

        TmrCounters.Enabled = False
        Dim agora As DateTime? = _modelContext.GetDate()
        With _serial
            .IsDeleted = True
            .IsActive = False
            .IsDefault = False
            .DeletedAt = If(agora, Now)
            .DeletedBy = Principal.lblUser.Text
        End With
        If _serial.Save(New String() {"IsDeleted", "IsActive", "IsDefault", "DeletedAt", "DeletedBy"}) = False Then
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao apagar Série!")
            MessageBox.Show("Erro ao apagar Série!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - APAGAR - " & _serial.Code)
            Close()
            Exit Sub
        End If
        TmrCounters.Enabled = True
    End Sub

    ''' <summary>A ticked IsActive / IsDefault cell is committed at once, so the row reads its new value.</summary>
    Private Sub DgvSerialDocType1_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvSerialDocType1.CellContentClick
        If e.RowIndex >= 0 AndAlso TypeOf DgvSerialDocType1.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
            DgvSerialDocType1.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub DgvSerialDocType2_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvSerialDocType2.CellContentClick
        If e.RowIndex >= 0 AndAlso TypeOf DgvSerialDocType2.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
            DgvSerialDocType2.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>Communicates the selected document type of the series to the AT.</summary>
    Private Sub Comunica_Linha(ByVal grelha As DataGridView, ByVal sufixo As String)
        If grelha.CurrentRow Is Nothing Then Exit Sub
        Dim linha As DataGridViewRow = grelha.CurrentRow
        ATDocTypeSerialComunicate(CInt(linha.Cells("DgvSerialDocTypeDocTypeID" & sufixo).Value),
                                  CStr(linha.Cells("DgcSerialDocTypeDocTypeCode" & sufixo).Value),
                                  CStr(linha.Cells("DgcSerialDocTypeATDocTypeCode" & sufixo).Value),
                                  CStr(linha.Cells("DgcSerialDocTypeATCode" & sufixo).Value),
                                  CLng(Val(linha.Cells("DgcSerialDocTypeStart" & sufixo).Value)),
                                  CLng(Val(linha.Cells("DgcSerialDocTypeCounter" & sufixo).Value)),
                                  CBool(If(linha.Cells("DgcSerialDocTypeIsActive" & sufixo).Value, False)))
    End Sub

    Private Sub MnuComunicate1_Click(sender As Object, e As System.EventArgs) Handles MnuComunicate1.Click
        Comunica_Linha(DgvSerialDocType1, "1")
    End Sub

    Private Sub MnuComunicate2_Click(sender As Object, e As System.EventArgs) Handles MnuComunicate2.Click
        Comunica_Linha(DgvSerialDocType2, "2")
    End Sub

    ''' <summary>Refreshes the document counters while the form is open.</summary>
    Private Sub TmrCounters_Tick(sender As Object, e As System.EventArgs) Handles TmrCounters.Tick
        ' Not while the series' boxes hold what the user typed and has not saved: the reload would clear it.
        If TxtSerialCode.Text <> _serial.Code OrElse TxtSerialDescription.Text <> _serial.Description OrElse DtpSerialBeginDate.Value <> _serial.BeginDate OrElse _
           DtpSerialEndDate.Value <> _serial.EndDate OrElse ChkSerialIsActive.Checked <> _serial.IsActive OrElse ChkSerialIsDefault.Checked <> If(_serial.IsDefault, False) Then Return
        TmrCounters.Enabled = False
        If _LoadData() Then TmrCounters.Enabled = True
    End Sub

End Class
