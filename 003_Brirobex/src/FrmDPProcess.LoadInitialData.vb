' Loads the lookup data for the down payment process form and decides which of its controls can be
' edited. _LoadInitialData reads the EUR currency, then sellers, VAT types and tax exemptions, in
' that order. The first failure writes a log line, shows a message box and returns False. The
' currency label and the three combo boxes are filled only after all four loads succeed.
' _ApplyFormMode first locks the editable controls and then unlocks them again from the shared _id
' and _downPaymentBodyList fields.
Imports Brirobex.Model

Partial Public Class FrmDPProcess
    Inherits System.Windows.Forms.Form

#Region "Fields"

#End Region

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        ' Log line format: user label, short date, long time, form title, then the action text;
        ' the load errors below use the same layout.
        Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - SAIR")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Passos:
    ''' 1. Devolve os campos possiveis de serem alterados
    ''' 2. Se a downpaymentBody.count>0 então está disbale, caso contrário, esta aberto para preenchimento
    ''' </summary>
    Private Sub _ApplyFormMode()
        'Passo 1
        'Nome e descrição do Processo so editaveis uma unica vez, depois apenas via SQL
        Me.TxtProcessName.ReadOnly = True
        Me.TxtProcessDescription.ReadOnly = True
        ' In the editable branch only the unlock buttons are shown again, so the tax and seller
        ' combos stay disabled after this method.
        Me.BtnInformationTaxPercentageUnlock.Visible = False
        Me.CmbInformationTaxPercentage.Enabled = False
        Me.CmbInformationTaxExemption.Enabled = False
        Me.BtnInformationSellerUnlock.Visible = False
        Me.CmbInformationSeller.Enabled = False
        Me.BtnInformationConstructionSelector.Visible = False
        Me.BtnCustomerSelector.Visible = False
        Me.TxtComments.ReadOnly = True
        'Verifica se o campo esta aberto para ser preenchido
        If _id = 0 Or _downPaymentBodyList.Count = 0 Then
            ' Taken when _id is 0 or the list is empty. For example, _id 5 with 0 bodies is
            ' editable, while _id 5 with 2 bodies stays locked. Because Or evaluates both sides,
            ' _downPaymentBodyList must not be Nothing even when _id is 0.
            Me.TxtProcessName.ReadOnly = False
            Me.TxtProcessDescription.ReadOnly = False
            Me.BtnInformationTaxPercentageUnlock.Visible = True
            Me.BtnInformationSellerUnlock.Visible = True
            Me.BtnInformationConstructionSelector.Visible = True
            Me.BtnCustomerSelector.Visible = True
            Me.TxtComments.ReadOnly = False

            ' BtnSave is only made visible here and never hidden, so in the locked case it keeps
            ' whatever visibility it already had.
            Me.BtnSave.Visible = True
        End If


        'Apenas visivel se for preenchido
        If _id <> 0 Then
            ' Delete depends only on having an id, so a locked record with bodies still shows it.
            BtnDelete.Visible = True
        End If


    End Sub


#Region "Inicialização"
    ''' <summary>Carrega dados iniciais do ecrã</summary>
    ''' <returns>boolean</returns>
    Private Function _LoadInitialData() As Boolean

        'Carrega a moeda utilizada
        _currency = New TipoMoedaTable(Me._modelContext, "EUR", Nothing)
        ' Refresh returns False on failure, and the later lookups are then not attempted.
        If Not _currency.Refresh() Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler moeda!")
            BrirobexComponents.MessageBox.Show("Erro ao ler moeda!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If


        ' Each loader signals failure by returning Nothing rather than an empty list.
        _sellers = __LoadSellers()
        If IsNothing(_sellers) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler vendedores!")
            BrirobexComponents.MessageBox.Show("Erro ao ler vendedores!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        _vatTypes = __LoadVatTypes()
        If IsNothing(_vatTypes) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Taxas de IVA!")
            BrirobexComponents.MessageBox.Show("Erro ao ler Taxas de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        _taxExemptions = __LoadTaxExemptions()
        If IsNothing(_taxExemptions) Then
            Escreve_Log(Principal.lblUser.Text & " : " & Now.ToShortDateString & " - " & Now.ToLongTimeString & " @ " & Me.Text & " - ERRO - Erro ao ler Isenções de IVA!")
            BrirobexComponents.MessageBox.Show("Erro ao ler Isenções de IVA!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        'Moeda
        Me.LblInformationCurrency.Text = _currency.Codigo

        'Vendedores
        With Me.CmbInformationSeller
            ' Items expose Key and Value, so SelectedValue holds the seller Codigo while Nome is
            ' displayed.
            .DataSource = EntityContext(Of FuncionariosTable).KeyValueDataSource(_sellers, "Codigo", "Nome", True)
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With

        'Taxa de IVA
        With Me.CmbInformationTaxPercentage
            .DataSource = EntityContext(Of TiposIvaTable).KeyValueDataSource(_vatTypes, "Codigo", "Descricao", True)
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With

        'Isenções

        With Me.CmbInformationTaxExemption
            ' Exemptions are keyed by ID instead of Codigo, so SelectedValue here is the exemption
            ' ID and Mencao_Doc is the displayed text.
            .DataSource = EntityContext(Of IsencoesIvaTable).KeyValueDataSource(_taxExemptions, "ID", "Mencao_Doc", True)
            .DisplayMember = "Value"
            .ValueMember = "Key"
        End With

        ' Reached only when all four lookups loaded and the combos were bound.
        Return True
    End Function

#End Region


End Class
