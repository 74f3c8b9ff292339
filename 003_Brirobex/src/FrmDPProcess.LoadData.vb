' Fills the down-payment process form, either from a blank header for a new process or from the
' stored process keyed by _id. The header's fields are then copied into labels, combo boxes and
' audit labels, and the body lines go into the documents grid. For a stored process the header is
' refreshed first. Each related record is then fetched through the header in a fixed order: lines,
' seller, VAT type, exemption, currency, construction, customer, zone, country. The first failed
' fetch logs the error, shows a message and returns False, so the records after it stay unloaded.
' Statistics refresh and form mode run only after the shared fields are set.
Imports System.ComponentModel
Imports Brirobex.Licensing.Types
Imports Brirobex.Enums
Imports Brirobex.Model

Partial Public Class FrmDPProcess
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every load step and the statistics refresh succeed. A False result
    ''' means the controls may be partly filled and the form mode has not been applied.
    ''' </summary>
    Private Function _LoadData() As Boolean
        ' An _id of 0 marks a new process. Any other value is used as the key of the stored
        ' header.
        If _id = 0 Then ' Novo adiantamento
            ' Inicializamos a estrutura do processo
            _downPaymentHeader = New DownPaymentHeaderTable(_modelContext, Nothing, Nothing)
            With _downPaymentHeader
                ' Init runs before the assignments, so every explicit value below overrides
                ' whatever Init sets.
                .Init()
                ' The -1 values for Code, SellerID, ZoneID and CustomerID are the sentinels the
                ' display section checks to show empty text or no selection.
                .Code = -1
                .Name = Nothing
                .Description = Nothing
                ' For a new process, _currency must already be set on the form before this call,
                ' or reading EntityId throws.
                .CurrencyID = _currency.EntityId
                .CurrencyName = _currency.Descricao
                .SellerID = -1
                .SellerCode = Nothing
                .SellerName = Nothing
                .ZoneID = -1
                .ZoneName = Nothing
                .ConstructionID = Nothing
                .ConstructionCode = Nothing
                .ConstructionName = Nothing
                .TaxID = Nothing
                .TaxCode = Nothing
                .TaxName = Nothing
                .TaxExemptionID = Nothing
                .TaxExemptionCode = Nothing
                .TaxExemptionDescription = Nothing
                .CustomerID = -1
                .CustomerCode = Nothing
                .CustomerName = Nothing
                .CustomerAddress = Nothing
                .CustomerCity = Nothing
                .CustomerPostalCode = Nothing
                .CustomerRegion = Nothing
                .CustomerCountryID = Nothing
                .CustomerCountryCode = Nothing
                .Comments = Nothing
                ' Status "N" is the value the display section treats as normal, leaving the status
                ' label in its neutral colours.
                .Status = "N"
                .IsActive = True
                .IsDeleted = False
                ' The audit fields stay Nothing, so none of the created, updated or deleted labels
                ' become visible for a new process.
                .CreatedAt = Nothing
                .CreatedBy = Nothing
                .UpdatedAt = Nothing
                .UpdatedBy = Nothing
                .DeletedAt = Nothing
                .DeletedBy = Nothing
            End With
            'Inicializamos o documento como uma nova lista vazia
            _downPaymentBodyList = New Dictionary(Of String, DownPaymentBodyTable)
        Else ' Processo de adiantamento existente
            ' Carregamos informações gerais do processo de adiantamento
            _downPaymentHeader = New DownPaymentHeaderTable(_modelContext, _id, Nothing)
            ' Refresh loads the stored header for _id. If it fails, the method stops before
            ' reading any lines or related records.
            If Not _downPaymentHeader.Refresh Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler processo de adiantamento!")
                BrirobexComponents.MessageBox.Show("Erro ao ler processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Carregamos as linhas de processo de adiantamento
            _downPaymentBodyList = _downPaymentHeader.GetLines
            ' Only a Nothing result is an error. An empty dictionary is accepted and simply leaves
            ' the grid with no rows.
            If IsNothing(_downPaymentBodyList) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler corpo de processo de adiantamento!")
                BrirobexComponents.MessageBox.Show("Erro ao ler corpo de processo de adiantamento!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Carregamos o funcionário (vendedor) associado
            _seller = _downPaymentHeader.GetSeller
            ' Seller, VAT type, currency, customer, zone and country are each checked at two
            ' levels. Either the object is missing, or it exists but its EntityId is Nothing,
            ' meaning no record was resolved.
            If IsNothing(_seller) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Vendedor!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Vendedor!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf IsNothing(_seller.EntityId) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Vendedor (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Vendedor (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Carregamos o tipo de IVA
            _vatType = _downPaymentHeader.GetTax
            If IsNothing(_vatType) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Tipo de IVA!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Tipo de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf IsNothing(_vatType.EntityId) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Tipo de IVA (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Tipo de IVA (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Carregamos o regime de isenção de IVA
            _taxExemption = _downPaymentHeader.GetTaxExemption
            If IsNothing(_taxExemption) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Regime de Isenção de IVA!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Regime de Isenção de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf _vatType.Taxa = 0 AndAlso IsNothing(_taxExemption.EntityId) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Regime de Isenção de IVA (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Regime de Isenção de IVA (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Carregamos a moeda
            _currency = _downPaymentHeader.GetCurrency
            ' This replaces any currency the form held before, so later code sees the process's
            ' own currency.
            If IsNothing(_currency) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Moeda!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Moeda!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf IsNothing(_currency.EntityId) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Moeda (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Moeda (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Carregamos a obra associada
            _construction = _downPaymentHeader.GetConstruction
            ' Only the object is checked here. A construction whose EntityId is Nothing is
            ' accepted, unlike the other related records.
            If IsNothing(_construction) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Obra!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Obra!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Carregamos a entidade associada
            _customer = _downPaymentHeader.GetCustomer
            If IsNothing(_customer) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Entidade!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Entidade!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf IsNothing(_customer.EntityId) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Entidade (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Entidade (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Carregamos a zona associada
            _zone = _downPaymentHeader.GetZone
            If IsNothing(_zone) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Zona!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Zona!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf IsNothing(_zone.EntityId) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler Zona (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler Zona (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
            ' Carregamos o país associado ao cliente
            _country = _downPaymentHeader.GetCustomerCountry
            If IsNothing(_country) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler País!")
                BrirobexComponents.MessageBox.Show("Erro ao ler País!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            ElseIf IsNothing(_country.EntityId) Then
                Funcoes_Partilhadas.Escreve_Log(Principal.lblUser.Text + " : " + Now.ToShortDateString + " - " + Now.ToLongTimeString + " @ " + Me.Text + " - ERRO - Erro ao ler País (vazio)!")
                BrirobexComponents.MessageBox.Show("Erro ao ler País (vazio)!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End If
        End If
        'HEADER
        With _downPaymentHeader
            ' A Code of -1 shows as empty text. Any other code is converted implicitly to text.
            LblProcessCode.Text = If(.Code = -1, String.Empty, .Code)
            TxtProcessName.Text = If(IsNothing(.Name), String.Empty, .Name)
            TxtProcessDescription.Text = If(IsNothing(.Description), String.Empty, .Description)
            ' Cliente
            If .CustomerID = -1 Or IsNothing(.CustomerCode) Or IsNothing(.CustomerName) Then
                ' Only the customer label is cleared in this branch. LblCustomerAddress keeps
                ' whatever text it already had.
                LblCustomer.Text = String.Empty
            Else
                LblCustomer.Text = .CustomerCode + " - " + .CustomerName
                ' The address is built piece by piece. This first assignment replaces the old text
                ' and the following lines append to it. Each part ends with a new line, except the
                ' postal code, which ends with a space so that it shares a line with the region.
                ' With parts "A", "C", "P", "R" and "X", the result is "A⏎C⏎P R⏎X".
                LblCustomerAddress.Text = If(IsNothing(.CustomerAddress), String.Empty, .CustomerAddress & vbNewLine)
                LblCustomerAddress.Text &= If(IsNothing(.CustomerCity), String.Empty, .CustomerCity & vbNewLine)
                LblCustomerAddress.Text &= If(IsNothing(.CustomerPostalCode), String.Empty, .CustomerPostalCode & " ")
                LblCustomerAddress.Text &= If(IsNothing(.CustomerRegion), String.Empty, .CustomerRegion & vbNewLine)
                ' The country ID, not a code or name, ends the address block. A missing country
                ' adds nothing.
                LblCustomerAddress.Text &= If(IsNothing(.CustomerCountryID), String.Empty, .CustomerCountryID)
            End If
            TxtComments.Text = If(IsNothing(.Comments), String.Empty, .Comments)
            ' Missing tax, exemption and seller IDs are passed to SelectedValue as String.Empty
            ' rather than as Nothing.
            CmbInformationTaxPercentage.SelectedValue = If(IsNothing(.TaxID), String.Empty, .TaxID)
            CmbInformationTaxExemption.SelectedValue = If(IsNothing(.TaxExemptionID), String.Empty, .TaxExemptionID)
            CmbInformationSeller.SelectedValue = If(.SellerID = -1, String.Empty, .SellerID)
            ' Obra
            If IsNothing(.ConstructionID) Or IsNothing(.ConstructionCode) Or IsNothing(.ConstructionName) Then
                LblInformationConstruction.Text = String.Empty
            Else
                LblInformationConstruction.Text = .ConstructionCode + " - " + .ConstructionName
            End If
            ' Status do processo
            LblInformationIsActive.BackColor = If(.IsActive Or .Status = "A", Nothing, Color.DarkGray)
            ' The active label stands out (white on dark gray) only when IsActive is False and
            ' Status is not "A". Otherwise it uses silver text on the default background. Or
            ' evaluates both operands.
            LblInformationIsActive.ForeColor = If(.IsActive Or .Status = "A", Color.Silver, Color.White)
            ' Any Status other than "N" turns the status label red with black text.
            LblInformationStatus.BackColor = If(.Status = "N", Nothing, Color.Red)
            LblInformationStatus.ForeColor = If(.Status = "N", Color.Silver, Color.Black)
            'Estado
            If Not IsNothing(.CreatedBy) Then
                'Criado em / por
                LblMainCreated.Visible = True
                ' These audit blocks only ever make labels visible and never hide them. Labels
                ' shown by an earlier load on the same form therefore stay visible even if the new
                ' header has no matching audit data.
                LblMainCreatedAt.Visible = True : LblMainCreatedSeparator.Visible = True : LblMainCreatedBy.Visible = True
                ' The date values are converted implicitly to text when assigned.
                LblMainCreatedAt.Text = .CreatedAt : LblMainCreatedBy.Text = .CreatedBy
            End If
            ' The first separator appears only alongside the updated block, so created-only data
            ' shows no separator.
            If Not IsNothing(.UpdatedBy) Then
                'Alterado em / por
                LblMainSeparator1.Visible = True
                LblMainUpdated.Visible = True
                LblMainUpdatedAt.Visible = True : LblMainUpdatedSeparator.Visible = True : LblMainUpdatedBy.Visible = True
                LblMainUpdatedAt.Text = .UpdatedAt : LblMainUpdatedBy.Text = .UpdatedBy
            End If
            ' The second separator belongs to the deleted block and is shown only when DeletedBy
            ' is set.
            If Not IsNothing(.DeletedBy) Then
                'Cancelado em / por
                LblMainSeparator2.Visible = True
                LblMainDeleted.Visible = True
                LblMainDeletedAt.Visible = True : LblMainDeletedSeparator.Visible = True : LblMainDeletedBy.Visible = True
                ' As in the blocks above, the date is written through implicit conversion and the
                ' user value is shown as it stands.
                LblMainDeletedAt.Text = .DeletedAt : LblMainDeletedBy.Text = .DeletedBy
            End If
        End With

        'BODY
        With DgvDocuments
            ' Clearing first keeps a repeated load from appending duplicate rows.
            .Rows.Clear()
            For Each line As DownPaymentBodyTable In _downPaymentBodyList.Values
                ' The cell order must match the grid's column order. Rows follow the dictionary's
                ' enumeration order, and the last cell is True when the line's Status is "A" or it
                ' is flagged deleted.
                .Rows.Add(line.ID, line.IssueDate.ToShortDateString, line.DocumentCode, line.SourceDocumentCode, line.Type, line.Amount, line.TaxAmount, line.Total, line.IsIssued, line.Status = "A" Or line.IsDeleted)
            Next
        End With

        ' Carregamos as estatísticas do processo
        If Not _RefreshStatisticsData() Then
            ' A statistics failure is passed back as False, and the form mode is then never
            ' applied.
            Return False
        End If
        ' Form mode
        _ApplyFormMode()
        ' The form mode is applied only after all header controls and grid rows are filled.
        Return True
    End Function
End Class
