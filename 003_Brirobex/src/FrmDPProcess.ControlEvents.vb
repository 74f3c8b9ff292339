' Drives the interactive side of a down-payment process form: picker dialogs choose a construction
' or a customer by the code in the picked grid row, build model objects around that code and load
' them through Refresh, then fill labels and combos. The combo value-changed handlers rebuild the
' shared fields _vatType, _taxExemption and _seller from whatever is selected, so setting a
' combo's SelectedValue from code can replace the object just assigned to one of those fields. The
' unlock buttons enable locked combos, and the focus and key handlers only recolour controls. The
' documents grid shows audit data for the selected row and colours rows by status and type, and
' the bottom buttons save or delete only after a licence check.
Option Explicit On 

Imports Brirobex.Tools
Imports Brirobex.Model
Imports System.ComponentModel

Partial Public Class FrmDPProcess
    Inherits System.Windows.Forms.Form

    '' TAB INFORMAÇÕES ''

    '' Abertura de PickObra ''
    Private Sub BtnInformationConstructionSelector_Click(sender As System.Object, e As System.EventArgs) Handles BtnInformationConstructionSelector.Click

        ' PickObra is shown modally, and only an OK result changes anything; the chosen
        ' construction code is read from column 0 of the picker grid's current row.
        Dim TmpFrm As New PickObra
        Dim TmpId As String = Nothing

        If TmpFrm.ShowDialog = DialogResult.OK Then

            ' A null or DBNull code is reported and logged, and the handler stops before
            ' _construction or the label are touched.
            If (IsNothing(TmpFrm.OBRASDataGridView.CurrentRow.Cells(0).Value) Or IsDBNull(TmpFrm.OBRASDataGridView.CurrentRow.Cells(0).Value)) Then

                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter código de obra!")
                BrirobexComponents.MessageBox.Show("Erro ao obter código de obra!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            ElseIf (TmpFrm.OBRASDataGridView.CurrentRow.Cells(0).Value.ToString.Trim = "0" Or TmpFrm.OBRASDataGridView.CurrentRow.Cells(0).Value.ToString.Trim = "") Then

                ' A code of "0" or one that is blank after trimming is treated as no selection,
                ' e.g. " 0 " is rejected here.
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter código de obra (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao obter código de obra (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End If

            ' The code is taken untrimmed here, so a value like " 12" reaches ObrasTable with its
            ' spaces even though the checks above tested the trimmed form.
            TmpId = TmpFrm.OBRASDataGridView.CurrentRow.Cells(0).Value.ToString

            ' The picker is closed and disposed only after its grid value has been read, because
            ' that grid belongs to the picker form.
            TmpFrm.Close()
            TmpFrm.Dispose()
            TmpFrm = Nothing

            ' _construction is replaced before loading, so if Refresh fails the field holds the
            ' unloaded object while the label still shows the previous construction.
            _construction = New ObrasTable(_modelContext, Nothing, TmpId)

            If Not _construction.Refresh Then

                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler obra!")
                BrirobexComponents.MessageBox.Show("Erro ao ler obra!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End If

            ' The label shows the manual code and the description joined by " - ".
            LblInformationConstruction.Text = _construction.CodManual + " - " + _construction.Descricao

        End If

    End Sub

    '' Abertura de PickCliente ''
    Private Sub BtnCustomerSelector_Click(sender As System.Object, e As System.EventArgs) Handles BtnCustomerSelector.Click

        ' The picker receives the string "1"; the rest of this path mirrors the construction
        ' selector.
        Dim TmpFrm As New PickCliente(CStr(1))
        Dim TmpId As String = Nothing

        If TmpFrm.ShowDialog = DialogResult.OK Then

            ' Null or DBNull codes abort before _customer is replaced.
            If (IsNothing(TmpFrm.CLIENTESDataGridView.CurrentRow.Cells(0).Value) Or IsDBNull(TmpFrm.CLIENTESDataGridView.CurrentRow.Cells(0).Value)) Then

                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter código de cliente!")
                BrirobexComponents.MessageBox.Show("Erro ao obter código de cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            ElseIf TmpFrm.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString.Trim = "0" _
                Or TmpFrm.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString.Trim = "" Then

                ' As with constructions, "0" or a blank code is rejected.
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao obter código de cliente (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao obter código de cliente (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End If

            ' Unlike the construction path, the customer id is trimmed before use.
            TmpId = TmpFrm.CLIENTESDataGridView.CurrentRow.Cells(0).Value.ToString.Trim

            TmpFrm.Close()
            TmpFrm.Dispose()
            TmpFrm = Nothing

            ' _customer is replaced before Refresh, so every later early exit leaves the new
            ' customer in the field while the labels and combos still show the previous one.
            _customer = New ClientesTable(_modelContext, Nothing, TmpId)

            If Not _customer.Refresh Then

                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler cliente!")
                BrirobexComponents.MessageBox.Show("Erro ao ler cliente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End If

            ' Zone and country must both resolve; either being Nothing logs, warns and stops
            ' before any label is filled.
            _zone = _customer.GetZona

            If IsNothing(_zone) Then

                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler zona!")
                BrirobexComponents.MessageBox.Show("Erro ao ler zona!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End If

            _country = _customer.GetPais

            If IsNothing(_country) Then

                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler país!")
                BrirobexComponents.MessageBox.Show("Erro ao ler país!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Exit Sub

            End If

            ' The customer label is built from EntityId2 and the customer name.
            LblCustomer.Text = _customer.EntityId2 & " - " & _customer.Nome_Cliente
            ' The address uses "=" on its first line, which discards any previous address. Each
            ' part that is not Nothing is appended, with the postal code followed by a space so
            ' that it shares a line with Localidade. For example, Morada "Rua A", Cidade Nothing,
            ' Cod_Postal "1000-001", Localidade "Lisboa" and Pais "PT" give "Rua A", then
            ' "1000-001 Lisboa", then "PT".
            LblCustomerAddress.Text = If(IsNothing(_customer.Morada), String.Empty, _customer.Morada & ControlChars.NewLine)
            LblCustomerAddress.Text &= If(IsNothing(_customer.Cidade), String.Empty, _customer.Cidade & ControlChars.NewLine)
            LblCustomerAddress.Text &= If(IsNothing(_customer.Cod_Postal), String.Empty, _customer.Cod_Postal & " ")
            LblCustomerAddress.Text &= If(IsNothing(_customer.Localidade), String.Empty, _customer.Localidade & ControlChars.NewLine)
            LblCustomerAddress.Text &= If(IsNothing(_customer.Pais), String.Empty, _customer.Pais)

            ' A missing VAT type, or one without an EntityId, clears the combo to an empty string;
            ' otherwise the combo is set to the type's EntityId. If the selection changes,
            ' CmbValuesTaxPercentage_SelectedValueChanged runs and rebuilds _vatType from the
            ' combo value.
            _vatType = _customer.GetTipoIva

            If IsNothing(_vatType) Then

                CmbInformationTaxPercentage.SelectedValue = String.Empty

            ElseIf IsNothing(_vatType.EntityId) Then

                CmbInformationTaxPercentage.SelectedValue = String.Empty

            Else

                CmbInformationTaxPercentage.SelectedValue = _vatType.EntityId

            End If

            ' Same three-way rule for the exemption; a change of selection hands control to
            ' CmbInformationTaxExemption_SelectedValueChanged, which reloads _taxExemption.
            _taxExemption = _customer.GetIsencaoIva

            If IsNothing(_taxExemption) Then

                CmbInformationTaxExemption.SelectedValue = String.Empty

            ElseIf IsNothing(_taxExemption.EntityId) Then

                CmbInformationTaxExemption.SelectedValue = String.Empty

            Else

                CmbInformationTaxExemption.SelectedValue = _taxExemption.EntityId

            End If

            ' The seller is selected by its EntityId converted with CInt, while the VAT and
            ' exemption combos receive EntityId unconverted.
            _seller = _customer.GetVendedor

            If IsNothing(_seller) Then

                CmbInformationSeller.SelectedValue = String.Empty

            ElseIf IsNothing(_seller.EntityId) Then

                CmbInformationSeller.SelectedValue = String.Empty

            Else

                CmbInformationSeller.SelectedValue = CInt(_seller.EntityId)

            End If

        End If

    End Sub

    '' Botão de destravar CmbInformationTaxPercentage ''
    Private Sub BtnInformationTaxPercentageUnlock_Click(sender As System.Object, e As System.EventArgs) Handles BtnInformationTaxPercentageUnlock.Click

        ' Unlocking hides the button for good and enables the tax combo. The exemption combo is
        ' enabled too only when the current VAT type has a rate of 0, e.g. Taxa 0 enables it and
        ' Taxa 23 leaves it disabled.
        BtnInformationTaxPercentageUnlock.Visible = False
        CmbInformationTaxPercentage.Enabled = True

        If Not IsNothing(_vatType) Then

            If _vatType.Taxa = 0 Then CmbInformationTaxExemption.Enabled = True

        End If

    End Sub

    '' Botão de destravar CmbInformationSeller ''
    Private Sub BtnInformationSellerUnlock_Click(sender As System.Object, e As System.EventArgs) Handles BtnInformationSellerUnlock.Click

        ' Hides the seller unlock button and enables the seller combo; the seller itself is left
        ' unchanged.
        BtnInformationSellerUnlock.Visible = False
        CmbInformationSeller.Enabled = True

    End Sub

    '' Evento para CmbInformationTaxPercentage.SelectedValueChanged ''
    Private Sub CmbValuesTaxPercentage_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles CmbInformationTaxPercentage.SelectedValueChanged

        ' Clearing the field and disabling the exemption combo first means every early exit below
        ' leaves _vatType Nothing and the exemption combo locked.
        _vatType = Nothing
        CmbInformationTaxExemption.Enabled = False

        ' Nothing, a blank value, or the literal text "[, ]" all count as no selection.
        If IsNothing(CmbInformationTaxPercentage.SelectedValue) Then Exit Sub

        If CmbInformationTaxPercentage.SelectedValue.ToString.Trim = "" _
        Or CmbInformationTaxPercentage.SelectedValue.ToString.Trim = "[, ]" Then Exit Sub

        ' Builds the VAT type from the trimmed selected value and loads it; a failed Refresh
        ' resets the field to Nothing and warns.
        _vatType = New TiposIvaTable(_modelContext, CmbInformationTaxPercentage.SelectedValue.ToString.Trim, Nothing)

        If Not _vatType.Refresh Then

            _vatType = Nothing

            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler taxa de IVA!")
            BrirobexComponents.MessageBox.Show("Erro ao ler taxa de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        Else

            ' The exemption combo opens only for a zero rate and only when the tax combo is itself
            ' enabled, so a value set from code while the combo is still locked never unlocks the
            ' exemption.
            If _vatType.Taxa = 0 And CmbInformationTaxPercentage.Enabled = True Then CmbInformationTaxExemption.Enabled = True

        End If

    End Sub

    '' Evento para CmbInformationTaxExemption.SelectedValueChanged ''
    Private Sub CmbInformationTaxExemption_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles CmbInformationTaxExemption.SelectedValueChanged

        ' Same pattern as the VAT handler, but the enabled state of any control is left alone.
        _taxExemption = Nothing

        If IsNothing(CmbInformationTaxExemption.SelectedValue) Then Exit Sub

        If CmbInformationTaxExemption.SelectedValue.ToString.Trim = "" _
        Or CmbInformationTaxExemption.SelectedValue.ToString.Trim = "[, ]" Then Exit Sub

        ' The exemption is loaded from the trimmed selected value; a failed Refresh resets the
        ' field to Nothing and warns.
        _taxExemption = New IsencoesIvaTable(_modelContext, CmbInformationTaxExemption.SelectedValue.ToString.Trim, Nothing)

        If Not _taxExemption.Refresh Then

            _taxExemption = Nothing

            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler regime de isenção de IVA!")
            BrirobexComponents.MessageBox.Show("Erro ao ler regime de isenção de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

    End Sub

    '' Evento para CmbInformationSeller.SelectedValueChanged ''
    Private Sub CmbInformationSeller_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles CmbInformationSeller.SelectedValueChanged

        ' Same pattern again for the seller.
        _seller = Nothing

        If IsNothing(CmbInformationSeller.SelectedValue) Then Exit Sub

        If CmbInformationSeller.SelectedValue.ToString.Trim = "" _
        Or CmbInformationSeller.SelectedValue.ToString.Trim = "[, ]" Then Exit Sub

        ' The value is passed on as trimmed text, even though the customer selector sets this
        ' combo with an Integer.
        _seller = New FuncionariosTable(_modelContext, CmbInformationSeller.SelectedValue.ToString.Trim, Nothing)

        If Not _seller.Refresh Then

            _seller = Nothing

            Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler vendedor!")
            BrirobexComponents.MessageBox.Show("Erro ao ler vendedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

    End Sub

#Region "DGV_DOCUMENTS"

    '' SELEÇÃO DE DOCUMENTOS ''
    Private Sub DgvDocuments_SelectionChanged(sender As Object, e As System.EventArgs) Handles DgvDocuments.SelectionChanged
        ' CurrentRow is Nothing when the grid has no current row, and in that case nothing happens
        ' and the label keeps its text.
        If Not IsNothing(DgvDocuments.CurrentRow) Then

            Dim tmpId As Long = 0
            
            ' A DgcID value that CLng cannot convert is logged and warned about, and the label is
            ' left unchanged.
            Try
                tmpId = CLng(DgvDocuments.CurrentRow.Cells("DgcID").Value)
            Catch ex As Exception
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler id de documento de processo!")
                BrirobexComponents.MessageBox.Show("Erro ao ler id de documento de processo!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try

            ' Loads the document body by its numeric id; if Refresh fails, the handler stops
            ' before the label is cleared.
            Dim tmpDocument As DownPaymentBodyTable = New DownPaymentBodyTable(_modelContext, tmpId, Nothing)

            If Not tmpDocument.Refresh Then
                Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler documento de Processo de Adiantamento!")
                BrirobexComponents.MessageBox.Show("Erro ao ler documento de Processo de Adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The label is cleared and then rebuilt only from the audit pairs whose user is set.
            ' For example, with only CreatedBy and UpdatedBy set it reads "Criado: <date> - <user>
            ' | Alterado: <date> - <user>". If CreatedBy is Nothing, the text starts with " | ".
            LblDocumentInformation.Text = String.Empty

            With tmpDocument

                If Not IsNothing(.CreatedBy) Then LblDocumentInformation.Text &= "Criado: " & CStr(.CreatedAt) & " - " & .CreatedBy
                If Not IsNothing(.UpdatedBy) Then LblDocumentInformation.Text &= " | Alterado: " & CStr(.UpdatedAt) & " - " & .UpdatedBy
                If Not IsNothing(.DeletedBy) Then LblDocumentInformation.Text &= " | Eliminado: " & CStr(.DeletedAt) & " - " & .DeletedBy

            End With

        End If

    End Sub

#End Region

#Region "ENTER_LEAVE"

    '' TxtProcessName Enter & Leave ''
    Private Sub TxtProcessName_Enter(sender As Object, e As System.EventArgs) Handles TxtProcessName.Enter

        ' Only editable text boxes are highlighted on focus; read-only ones keep their colour.
        If Not TxtProcessName.ReadOnly Then TxtProcessName.BackColor = Color.LightYellow

    End Sub

    Private Sub TxtProcessName_Leave(sender As Object, e As System.EventArgs) Handles TxtProcessName.Leave

        ' Setting BackColor to Nothing assigns Color.Empty, which returns the box to its default
        ' colour.
        If Not TxtProcessName.ReadOnly Then TxtProcessName.BackColor = Nothing

    End Sub

    '' TxtProcessDescription Enter & Leave ''
    Private Sub TxtProcessDescription_Enter(sender As Object, e As System.EventArgs) Handles TxtProcessDescription.Enter

        ' Same read-only rule as TxtProcessName.
        If Not TxtProcessDescription.ReadOnly Then TxtProcessDescription.BackColor = Color.LightYellow

    End Sub

    Private Sub TxtProcessDescription_Leave(sender As Object, e As System.EventArgs) Handles TxtProcessDescription.Leave

        ' Restores the default colour on leave, editable boxes only.
        If Not TxtProcessDescription.ReadOnly Then TxtProcessDescription.BackColor = Nothing

    End Sub

    '' TxtComments Enter & Leave ''
    Private Sub TxtComments_Enter(sender As Object, e As System.EventArgs) Handles TxtComments.Enter

        ' Same read-only rule as TxtProcessName.
        If Not TxtComments.ReadOnly Then TxtComments.BackColor = Color.LightYellow

    End Sub

    Private Sub TxtComments_Leave(sender As Object, e As System.EventArgs) Handles TxtComments.Leave

        ' Restores the default colour on leave, editable boxes only.
        If Not TxtComments.ReadOnly Then TxtComments.BackColor = Nothing

    End Sub

    '' CmbInformationTaxPercentage Enter & Leave ''
    Private Sub CmbInformationTaxPercentage_Enter(sender As Object, e As System.EventArgs) Handles CmbInformationTaxPercentage.Enter

        ' Combos have no ReadOnly, so Enabled decides whether the highlight applies.
        If CmbInformationTaxPercentage.Enabled Then CmbInformationTaxPercentage.BackColor = Color.LightYellow

    End Sub

    Private Sub CmbInformationTaxPercentage_Leave(sender As Object, e As System.EventArgs) Handles CmbInformationTaxPercentage.Leave

        ' Resets the colour only while the combo is enabled.
        If CmbInformationTaxPercentage.Enabled Then CmbInformationTaxPercentage.BackColor = Nothing

    End Sub

    '' CmbInformationTaxExemption Enter & Leave ''
    Private Sub CmbInformationTaxExemption_Enter(sender As Object, e As System.EventArgs) Handles CmbInformationTaxExemption.Enter

        ' Highlights only while the exemption combo is enabled, which depends on the zero-rate
        ' rule above.
        If CmbInformationTaxExemption.Enabled Then CmbInformationTaxExemption.BackColor = Color.LightYellow

    End Sub

    Private Sub CmbInformationTaxExemption_Leave(sender As Object, e As System.EventArgs) Handles CmbInformationTaxExemption.Leave

        ' Resets the colour only while the exemption combo is enabled.
        If CmbInformationTaxExemption.Enabled Then CmbInformationTaxExemption.BackColor = Nothing

    End Sub

    '' CmbInformationSeller Enter & Leave ''
    Private Sub CmbInformationSeller_Enter(sender As Object, e As System.EventArgs) Handles CmbInformationSeller.Enter

        ' Highlights only after the seller combo has been unlocked.
        If CmbInformationSeller.Enabled Then CmbInformationSeller.BackColor = Color.LightYellow

    End Sub

    Private Sub CmbInformationSeller_Leave(sender As Object, e As System.EventArgs) Handles CmbInformationSeller.Leave

        ' Resets the colour only while the seller combo is enabled.
        If CmbInformationSeller.Enabled Then CmbInformationSeller.BackColor = Nothing

    End Sub

#End Region

#Region "BUTTON_COLOR"

    '' BtnCustomerSelector Enter & Leave ''
    Private Sub BtnCustomerSelector_Enter(sender As Object, e As System.EventArgs) Handles BtnCustomerSelector.Enter
        ' Buttons turn light yellow on focus, yellow while a key is held, and default on release.
        BtnCustomerSelector.BackColor = Color.LightYellow
    End Sub

    Private Sub BtnCustomerSelector_Leave(sender As Object, e As System.EventArgs) Handles BtnCustomerSelector.Leave
        ' Leaving restores the default colour.
        BtnCustomerSelector.BackColor = Nothing
    End Sub

    '' BtnCustomerSelector KeyDown & KeyUp ''
    Private Sub BtnCustomerSelector_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnCustomerSelector.KeyDown
        ' A pressed key shows the stronger yellow.
        BtnCustomerSelector.BackColor = Color.Yellow
    End Sub

    Private Sub BtnCustomerSelector_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnCustomerSelector.KeyUp
        ' Releasing the key sets the default colour even though the button still has focus, so the
        ' light-yellow focus colour does not return until the button is entered again.
        BtnCustomerSelector.BackColor = Nothing
    End Sub

    '' BtnInformationConstructionSelector Enter & Leave ''
    Private Sub BtnInformationConstructionSelector_Enter(sender As Object, e As System.EventArgs) Handles BtnInformationConstructionSelector.Enter
        ' Same focus and key colour scheme as the customer selector.
        BtnInformationConstructionSelector.BackColor = Color.LightYellow
    End Sub

    Private Sub BtnInformationConstructionSelector_Leave(sender As Object, e As System.EventArgs) Handles BtnInformationConstructionSelector.Leave
        BtnInformationConstructionSelector.BackColor = Nothing
    End Sub

    '' BtnInformationConstructionSelector KeyDown & KeyUp ''
    Private Sub BtnInformationConstructionSelector_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnInformationConstructionSelector.KeyDown
        ' Yellow while a key is held on the construction selector.
        BtnInformationConstructionSelector.BackColor = Color.Yellow
    End Sub

    Private Sub BtnInformationConstructionSelector_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnInformationConstructionSelector.KeyUp
        ' Key release returns the construction selector to its default colour.
        BtnInformationConstructionSelector.BackColor = Nothing
    End Sub

    '' BtnInformationTaxPercentageUnlock Enter & Leave ''
    Private Sub BtnInformationTaxPercentageUnlock_Enter(sender As Object, e As System.EventArgs) Handles BtnInformationTaxPercentageUnlock.Enter
        ' Same colour scheme for the tax unlock button; it is hidden after its first click.
        BtnInformationTaxPercentageUnlock.BackColor = Color.LightYellow
    End Sub

    Private Sub BtnInformationTaxPercentageUnlock_Leave(sender As Object, e As System.EventArgs) Handles BtnInformationTaxPercentageUnlock.Leave
        BtnInformationTaxPercentageUnlock.BackColor = Nothing
    End Sub

    '' BtnInformationTaxPercentageUnlock KeyDown & KeyUp ''
    Private Sub BtnInformationTaxPercentageUnlock_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnInformationTaxPercentageUnlock.KeyDown
        ' Yellow while a key is held.
        BtnInformationTaxPercentageUnlock.BackColor = Color.Yellow
    End Sub

    Private Sub BtnInformationTaxPercentageUnlock_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnInformationTaxPercentageUnlock.KeyUp
        BtnInformationTaxPercentageUnlock.BackColor = Nothing
    End Sub

    '' BtnInformationSellerUnlock Enter & Leave ''
    Private Sub BtnInformationSellerUnlock_Enter(sender As Object, e As System.EventArgs) Handles BtnInformationSellerUnlock.Enter
        ' Same colour scheme for the seller unlock button.
        BtnInformationSellerUnlock.BackColor = Color.LightYellow
    End Sub

    Private Sub BtnInformationSellerUnlock_Leave(sender As Object, e As System.EventArgs) Handles BtnInformationSellerUnlock.Leave
        BtnInformationSellerUnlock.BackColor = Nothing
    End Sub

    '' BtnInformationSellerUnlock KeyDown & KeyUp ''
    Private Sub BtnInformationSellerUnlock_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnInformationSellerUnlock.KeyDown
        ' Yellow while a key is held.
        BtnInformationSellerUnlock.BackColor = Color.Yellow
    End Sub

    Private Sub BtnInformationSellerUnlock_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles BtnInformationSellerUnlock.KeyUp
        BtnInformationSellerUnlock.BackColor = Nothing
    End Sub

#End Region

#Region "FORMATAÇÃO DO DGV RELATIVO AO CORPO DO DOCUMENTO"

    ''' <summary>
    ''' DgvDocuments CellFormatting
    ''' Definição das cores do texto das celulas
    ''' </summary>
    Private Sub DgvDocuments_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DgvDocuments.CellFormatting

        ' The colour is chosen from the row's own cells for every cell formatted, so all cells of
        ' a row share one text colour.
        With DgvDocuments

            ' Checks run in priority order: a true DgcStatus wins over everything else, then a
            ' DgcIsIssued of False, and only issued rows are coloured by type.
            If (.Rows(e.RowIndex).Cells("DgcStatus").Value = True) Then

                ' Documentos eliminados a Vermelho
                e.CellStyle.ForeColor = Color.FromArgb(235, 192, 192)

            ElseIf (.Rows(e.RowIndex).Cells("DgcIsIssued").Value = False) Then

                ' Pendentes a cinzento
                e.CellStyle.ForeColor = Color.Silver

            Else

                ' Types outside FTA, NCA, FT, NC and PGC keep the default colour. FTA and PGC
                ' share one green, and NCA and NC share one red.
                If (.Rows(e.RowIndex).Cells("DgcType").Value = "FTA") Then

                    ' Faturas de Adiantamento a verde
                    e.CellStyle.ForeColor = Color.FromArgb(0, 192, 0)

                ElseIf (.Rows(e.RowIndex).Cells("DgcType").Value = "NCA") Then

                    ' Notas de Credito de Adiantamento a vermelho
                    e.CellStyle.ForeColor = Color.FromArgb(192, 0, 0)

                ElseIf (.Rows(e.RowIndex).Cells("DgcType").Value = "FT") Then

                    ' Faturas de Movimento a preto
                    e.CellStyle.ForeColor = Color.Black

                ElseIf (.Rows(e.RowIndex).Cells("DgcType").Value = "NC") Then

                    ' Notas de Credito de Movimento a vermelho
                    e.CellStyle.ForeColor = Color.FromArgb(192, 0, 0)

                ElseIf (.Rows(e.RowIndex).Cells("DgcType").Value = "PGC") Then

                    ' Pagamentos a verde
                    e.CellStyle.ForeColor = Color.FromArgb(0, 192, 0)

                End If

            End If

        End With

    End Sub

#End Region

#Region "BottomPanel"

    '' BOTÃO DE GRAVAÇÃO DE CONTA CORRENTE DE ADIANTAMENTO ''
    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        ' The save attempt is logged before the licence check, so blocked attempts are logged too.
        Escreve_Log(Principal.lblUser.Text & " : " & Date.Now.ToShortDateString & " - " & Date.Now.ToLongTimeString & " @ " & Me.Text & " - GRAVAR")
        ' The licence result is turned into text and then into a number with Val; any value of 0
        ' or more blocks saving, and only a negative value lets it through.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The form closes only when _SaveData returns True; otherwise it stays open with the
            ' entered data.
            If _SaveData() Then Me.Close()
        End If
    End Sub

    '' BOTÃO DE APAGAR PROCESSO DE ADIANTAMENTO ''
    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        ' The same licence rule as saving applies before deletion.
        If Val(CStr(Verifica_Validade_Licensa())) >= 0 Then
            BrirobexComponents.MessageBox.Show("Validade da licença de utilização expirada.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The prompt names the header's Code. With Yes/No buttons, any answer other than No
            ' can only be Yes, so only Yes goes on to delete.
            If BrirobexComponents.MessageBox.Show("Deseja anular o processo " & CStr(_downPaymentHeader.Code) & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.No Then
                ' The form closes only when _DeleteData reports success.
                If _DeleteData() Then Me.Close()
            End If
        End If
    End Sub

#End Region

End Class
