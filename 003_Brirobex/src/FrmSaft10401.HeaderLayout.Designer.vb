Partial Class FrmSaft10401
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim LblIntervalSeparator As System.Windows.Forms.Label
        Dim LblInterval As System.Windows.Forms.Label
        LblIntervalSeparator = New System.Windows.Forms.Label()
        LblInterval = New System.Windows.Forms.Label()
        '
        'LblIntervalSeparator
        '
        LblIntervalSeparator.AutoSize = True
        LblIntervalSeparator.BackColor = System.Drawing.Color.Transparent
        LblIntervalSeparator.Location = New System.Drawing.Point(163, 23)
        LblIntervalSeparator.Name = "LblIntervalSeparator"
        LblIntervalSeparator.Size = New System.Drawing.Size(14, 13)
        LblIntervalSeparator.TabIndex = 59
        LblIntervalSeparator.Text = " - "
        '
        'LblInterval
        '
        LblInterval.AutoSize = True
        LblInterval.BackColor = System.Drawing.Color.Transparent
        LblInterval.Location = New System.Drawing.Point(3, 25)
        LblInterval.Name = "LblInterval"
        LblInterval.Size = New System.Drawing.Size(53, 13)
        LblInterval.TabIndex = 58
        LblInterval.Text = "Intervalo:"
        '
        'GrpFilter
        '
        Me.GrpFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpFilter.Controls.Add(Me.PgbProgress)
        Me.GrpFilter.Controls.Add(Me.BtnFilter)
        Me.GrpFilter.Controls.Add(Me.BtnCreate)
        Me.GrpFilter.Controls.Add(Me.DtpDateEnd)
        Me.GrpFilter.Controls.Add(LblIntervalSeparator)
        Me.GrpFilter.Controls.Add(LblInterval)
        Me.GrpFilter.Controls.Add(Me.DtpDateBegin)
        Me.GrpFilter.Location = New System.Drawing.Point(12, 12)
        Me.GrpFilter.Name = "GrpFilter"
        Me.GrpFilter.Size = New System.Drawing.Size(1240, 49)
        Me.GrpFilter.TabIndex = 0
        Me.GrpFilter.TabStop = False
        '
        'PgbProgress
        '
        Me.PgbProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PgbProgress.Location = New System.Drawing.Point(317, 18)
        Me.PgbProgress.Name = "PgbProgress"
        Me.PgbProgress.Size = New System.Drawing.Size(596, 23)
        Me.PgbProgress.TabIndex = 63
        '
        'BtnFilter
        '
        Me.BtnFilter.Location = New System.Drawing.Point(277, 18)
        Me.BtnFilter.Name = "BtnFilter"
        Me.BtnFilter.Size = New System.Drawing.Size(34, 23)
        Me.BtnFilter.TabIndex = 62
        Me.BtnFilter.Text = ">"
        Me.BtnFilter.UseVisualStyleBackColor = True
        '
        'BtnCreate
        '
        Me.BtnCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCreate.Enabled = False
        Me.BtnCreate.Location = New System.Drawing.Point(919, 17)
        Me.BtnCreate.Name = "BtnCreate"
        Me.BtnCreate.Size = New System.Drawing.Size(315, 25)
        Me.BtnCreate.TabIndex = 61
        Me.BtnCreate.Text = "Criar ficheiro SAFT"
        Me.BtnCreate.UseVisualStyleBackColor = True
        '
        'DtpDateEnd
        '
        Me.DtpDateEnd.CustomFormat = "yyyy-MM-dd"
        Me.DtpDateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDateEnd.Location = New System.Drawing.Point(186, 19)
        Me.DtpDateEnd.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.DtpDateEnd.MinDate = New Date(2013, 1, 1, 0, 0, 0, 0)
        Me.DtpDateEnd.Name = "DtpDateEnd"
        Me.DtpDateEnd.Size = New System.Drawing.Size(85, 21)
        Me.DtpDateEnd.TabIndex = 60
        '
        'DtpDateBegin
        '
        Me.DtpDateBegin.CustomFormat = "yyyy-MM-dd"
        Me.DtpDateBegin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDateBegin.Location = New System.Drawing.Point(73, 19)
        Me.DtpDateBegin.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.DtpDateBegin.MinDate = New Date(2013, 1, 1, 0, 0, 0, 0)
        Me.DtpDateBegin.Name = "DtpDateBegin"
        Me.DtpDateBegin.Size = New System.Drawing.Size(85, 21)
        Me.DtpDateBegin.TabIndex = 57
        '
        'TbcData
        '
        Me.TbcData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbcData.Controls.Add(Me.TbpHeader)
        Me.TbcData.Controls.Add(Me.TbpCustomers)
        Me.TbcData.Controls.Add(Me.TbpSuppliers)
        Me.TbcData.Controls.Add(Me.TbpProducts)
        Me.TbcData.Controls.Add(Me.TbpTaxesTable)
        Me.TbcData.Controls.Add(Me.TbpSourceDocuments)
        Me.TbcData.Controls.Add(Me.TbpMovementOfGoods)
        Me.TbcData.Controls.Add(Me.TbpWorkingDocuments)
        Me.TbcData.Controls.Add(Me.TbpPayments)
        Me.TbcData.Controls.Add(Me.TbpSaft)
        Me.TbcData.Enabled = False
        Me.TbcData.Location = New System.Drawing.Point(12, 67)
        Me.TbcData.Name = "TbcData"
        Me.TbcData.SelectedIndex = 0
        Me.TbcData.Size = New System.Drawing.Size(1240, 632)
        Me.TbcData.TabIndex = 3
        '
        'TbpHeader
        '
        Me.TbpHeader.Controls.Add(Me.LblHeader)
        Me.TbpHeader.Controls.Add(Me.PicHeaderBrirobex)
        Me.TbpHeader.Controls.Add(Me.PicHeaderAT)
        Me.TbpHeader.Controls.Add(Me.GrpHeaderCompany)
        Me.TbpHeader.Controls.Add(Me.GrpHeaderFile)
        Me.TbpHeader.Location = New System.Drawing.Point(4, 22)
        Me.TbpHeader.Name = "TbpHeader"
        Me.TbpHeader.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpHeader.Size = New System.Drawing.Size(1232, 606)
        Me.TbpHeader.TabIndex = 0
        Me.TbpHeader.Text = "1. Cabeçalho"
        Me.TbpHeader.UseVisualStyleBackColor = True
        '
        'LblHeader
        '
        Me.LblHeader.AutoSize = True
        Me.LblHeader.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHeader.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblHeader.Location = New System.Drawing.Point(8, 6)
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Size = New System.Drawing.Size(91, 19)
        Me.LblHeader.TabIndex = 74
        Me.LblHeader.Text = "1 Cabeçalho"
        '
        'PicHeaderBrirobex
        '
        Me.PicHeaderBrirobex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicHeaderBrirobex.Image = My.Resources.Resources.brirobex_glass_logo_10
        Me.PicHeaderBrirobex.InitialImage = My.Resources.Resources.logo_at
        Me.PicHeaderBrirobex.Location = New System.Drawing.Point(635, 34)
        Me.PicHeaderBrirobex.Name = "PicHeaderBrirobex"
        Me.PicHeaderBrirobex.Size = New System.Drawing.Size(591, 103)
        Me.PicHeaderBrirobex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicHeaderBrirobex.TabIndex = 25
        Me.PicHeaderBrirobex.TabStop = False
        '
        'PicHeaderAT
        '
        Me.PicHeaderAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicHeaderAT.Image = My.Resources.Resources.logo_at
        Me.PicHeaderAT.InitialImage = My.Resources.Resources.logo_at
        Me.PicHeaderAT.Location = New System.Drawing.Point(635, 420)
        Me.PicHeaderAT.Name = "PicHeaderAT"
        Me.PicHeaderAT.Size = New System.Drawing.Size(591, 180)
        Me.PicHeaderAT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicHeaderAT.TabIndex = 24
        Me.PicHeaderAT.TabStop = False
        '
        'GrpHeaderCompany
        '
        Me.GrpHeaderCompany.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GrpHeaderCompany.Controls.Add(Me.LblCompanyWebsite)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyWebsite)
        Me.GrpHeaderCompany.Controls.Add(Me.LblCompanyEmail)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyEmail)
        Me.GrpHeaderCompany.Controls.Add(Me.LblCompanyFax)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyFax)
        Me.GrpHeaderCompany.Controls.Add(Me.LblCompanyTelephone)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyTelephone)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyPostalCodeAlpha)
        Me.GrpHeaderCompany.Controls.Add(Me.LblCompanyTaxEntity)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyTaxEntity)
        Me.GrpHeaderCompany.Controls.Add(Me.LblCompanyCountry)
        Me.GrpHeaderCompany.Controls.Add(Me.LblCompanyPostalCode)
        Me.GrpHeaderCompany.Controls.Add(Me.LblCompanyAddressDetail)
        Me.GrpHeaderCompany.Controls.Add(Me.LblCompanyCompanyName)
        Me.GrpHeaderCompany.Controls.Add(Me.LblCompanyTaxRegistrationNumber)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyCountry)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyPostalCodeNumeric)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyAddressDetail)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyCompanyName)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyTaxRegistrationNumber)
        Me.GrpHeaderCompany.Controls.Add(Me.LblCompanyCompanyId)
        Me.GrpHeaderCompany.Controls.Add(Me.TxtCompanyCompanyId)
        Me.GrpHeaderCompany.Location = New System.Drawing.Point(6, 238)
        Me.GrpHeaderCompany.Name = "GrpHeaderCompany"
        Me.GrpHeaderCompany.Size = New System.Drawing.Size(609, 362)
        Me.GrpHeaderCompany.TabIndex = 23
        Me.GrpHeaderCompany.TabStop = False
        Me.GrpHeaderCompany.Text = "Empresa"
        '
        'LblCompanyWebsite
        '
        Me.LblCompanyWebsite.AutoSize = True
        Me.LblCompanyWebsite.Location = New System.Drawing.Point(6, 335)
        Me.LblCompanyWebsite.Name = "LblCompanyWebsite"
        Me.LblCompanyWebsite.Size = New System.Drawing.Size(75, 13)
        Me.LblCompanyWebsite.TabIndex = 86
        Me.LblCompanyWebsite.Text = "Endereço Web"
        '
        'TxtCompanyWebsite
        '
        Me.TxtCompanyWebsite.Location = New System.Drawing.Point(104, 335)
        Me.TxtCompanyWebsite.Name = "TxtCompanyWebsite"
        Me.TxtCompanyWebsite.ReadOnly = True
        Me.TxtCompanyWebsite.Size = New System.Drawing.Size(300, 21)
        Me.TxtCompanyWebsite.TabIndex = 85
        '
        'LblCompanyEmail
        '
        Me.LblCompanyEmail.AutoSize = True
        Me.LblCompanyEmail.Location = New System.Drawing.Point(6, 308)
        Me.LblCompanyEmail.Name = "LblCompanyEmail"
        Me.LblCompanyEmail.Size = New System.Drawing.Size(92, 13)
        Me.LblCompanyEmail.TabIndex = 84
        Me.LblCompanyEmail.Text = "Correio Eletrónico"
        '
        'TxtCompanyEmail
        '
        Me.TxtCompanyEmail.Location = New System.Drawing.Point(104, 308)
        Me.TxtCompanyEmail.Name = "TxtCompanyEmail"
        Me.TxtCompanyEmail.ReadOnly = True
        Me.TxtCompanyEmail.Size = New System.Drawing.Size(300, 21)
        Me.TxtCompanyEmail.TabIndex = 83
        '
        'LblCompanyFax
        '
        Me.LblCompanyFax.AutoSize = True
        Me.LblCompanyFax.Location = New System.Drawing.Point(6, 281)
        Me.LblCompanyFax.Name = "LblCompanyFax"
        Me.LblCompanyFax.Size = New System.Drawing.Size(23, 13)
        Me.LblCompanyFax.TabIndex = 82
        Me.LblCompanyFax.Text = "Fax"
        '
        'TxtCompanyFax
        '
        Me.TxtCompanyFax.Location = New System.Drawing.Point(104, 281)
        Me.TxtCompanyFax.Name = "TxtCompanyFax"
        Me.TxtCompanyFax.ReadOnly = True
        Me.TxtCompanyFax.Size = New System.Drawing.Size(100, 21)
        Me.TxtCompanyFax.TabIndex = 81
        '
        'LblCompanyTelephone
        '
        Me.LblCompanyTelephone.AutoSize = True
        Me.LblCompanyTelephone.Location = New System.Drawing.Point(6, 254)
        Me.LblCompanyTelephone.Name = "LblCompanyTelephone"
        Me.LblCompanyTelephone.Size = New System.Drawing.Size(47, 13)
        Me.LblCompanyTelephone.TabIndex = 80
        Me.LblCompanyTelephone.Text = "Telefone"
        '
        'TxtCompanyTelephone
        '
        Me.TxtCompanyTelephone.Location = New System.Drawing.Point(104, 254)
        Me.TxtCompanyTelephone.Name = "TxtCompanyTelephone"
        Me.TxtCompanyTelephone.ReadOnly = True
        Me.TxtCompanyTelephone.Size = New System.Drawing.Size(100, 21)
        Me.TxtCompanyTelephone.TabIndex = 79
        '
        'TxtCompanyPostalCodeAlpha
        '
        Me.TxtCompanyPostalCodeAlpha.Location = New System.Drawing.Point(210, 175)
        Me.TxtCompanyPostalCodeAlpha.Name = "TxtCompanyPostalCodeAlpha"
        Me.TxtCompanyPostalCodeAlpha.ReadOnly = True
        Me.TxtCompanyPostalCodeAlpha.Size = New System.Drawing.Size(194, 21)
        Me.TxtCompanyPostalCodeAlpha.TabIndex = 78
        '
        'LblCompanyTaxEntity
        '
        Me.LblCompanyTaxEntity.AutoSize = True
        Me.LblCompanyTaxEntity.Location = New System.Drawing.Point(6, 227)
        Me.LblCompanyTaxEntity.Name = "LblCompanyTaxEntity"
        Me.LblCompanyTaxEntity.Size = New System.Drawing.Size(87, 13)
        Me.LblCompanyTaxEntity.TabIndex = 77
        Me.LblCompanyTaxEntity.Text = "Estabelecimento"
        '
        'TxtCompanyTaxEntity
        '
        Me.TxtCompanyTaxEntity.Location = New System.Drawing.Point(104, 227)
        Me.TxtCompanyTaxEntity.Name = "TxtCompanyTaxEntity"
        Me.TxtCompanyTaxEntity.ReadOnly = True
        Me.TxtCompanyTaxEntity.Size = New System.Drawing.Size(300, 21)
        Me.TxtCompanyTaxEntity.TabIndex = 76
        '
        'LblCompanyCountry
        '
        Me.LblCompanyCountry.AutoSize = True
        Me.LblCompanyCountry.Location = New System.Drawing.Point(6, 201)
        Me.LblCompanyCountry.Name = "LblCompanyCountry"
        Me.LblCompanyCountry.Size = New System.Drawing.Size(27, 13)
        Me.LblCompanyCountry.TabIndex = 75
        Me.LblCompanyCountry.Text = "País"
        '
        'LblCompanyPostalCode
        '
        Me.LblCompanyPostalCode.AutoSize = True
        Me.LblCompanyPostalCode.Location = New System.Drawing.Point(6, 175)
        Me.LblCompanyPostalCode.Name = "LblCompanyPostalCode"
        Me.LblCompanyPostalCode.Size = New System.Drawing.Size(71, 13)
        Me.LblCompanyPostalCode.TabIndex = 74
        Me.LblCompanyPostalCode.Text = "Código Postal"
        '
        'LblCompanyAddressDetail
        '
        Me.LblCompanyAddressDetail.AutoSize = True
        Me.LblCompanyAddressDetail.Location = New System.Drawing.Point(6, 109)
        Me.LblCompanyAddressDetail.Name = "LblCompanyAddressDetail"
        Me.LblCompanyAddressDetail.Size = New System.Drawing.Size(44, 13)
        Me.LblCompanyAddressDetail.TabIndex = 72
        Me.LblCompanyAddressDetail.Text = "Morada"
        '
        'LblCompanyCompanyName
        '
        Me.LblCompanyCompanyName.AutoSize = True
        Me.LblCompanyCompanyName.Location = New System.Drawing.Point(6, 83)
        Me.LblCompanyCompanyName.Name = "LblCompanyCompanyName"
        Me.LblCompanyCompanyName.Size = New System.Drawing.Size(35, 13)
        Me.LblCompanyCompanyName.TabIndex = 71
        Me.LblCompanyCompanyName.Text = "Nome"
        '
        'LblCompanyTaxRegistrationNumber
        '
        Me.LblCompanyTaxRegistrationNumber.AutoSize = True
        Me.LblCompanyTaxRegistrationNumber.Location = New System.Drawing.Point(6, 57)
        Me.LblCompanyTaxRegistrationNumber.Name = "LblCompanyTaxRegistrationNumber"
        Me.LblCompanyTaxRegistrationNumber.Size = New System.Drawing.Size(22, 13)
        Me.LblCompanyTaxRegistrationNumber.TabIndex = 70
        Me.LblCompanyTaxRegistrationNumber.Text = "NIF"
        '
        'TxtCompanyCountry
        '
        Me.TxtCompanyCountry.Location = New System.Drawing.Point(104, 201)
        Me.TxtCompanyCountry.Name = "TxtCompanyCountry"
        Me.TxtCompanyCountry.ReadOnly = True
        Me.TxtCompanyCountry.Size = New System.Drawing.Size(100, 21)
        Me.TxtCompanyCountry.TabIndex = 69
        '
        'TxtCompanyPostalCodeNumeric
        '
        Me.TxtCompanyPostalCodeNumeric.Location = New System.Drawing.Point(104, 175)
        Me.TxtCompanyPostalCodeNumeric.Name = "TxtCompanyPostalCodeNumeric"
        Me.TxtCompanyPostalCodeNumeric.ReadOnly = True
        Me.TxtCompanyPostalCodeNumeric.Size = New System.Drawing.Size(100, 21)
        Me.TxtCompanyPostalCodeNumeric.TabIndex = 68
        Me.TxtCompanyPostalCodeNumeric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TxtCompanyAddressDetail
        '
        Me.TxtCompanyAddressDetail.Location = New System.Drawing.Point(104, 109)
        Me.TxtCompanyAddressDetail.Multiline = True
        Me.TxtCompanyAddressDetail.Name = "TxtCompanyAddressDetail"
        Me.TxtCompanyAddressDetail.ReadOnly = True
        Me.TxtCompanyAddressDetail.Size = New System.Drawing.Size(497, 60)
        Me.TxtCompanyAddressDetail.TabIndex = 66
        '
        'TxtCompanyCompanyName
        '
        Me.TxtCompanyCompanyName.Location = New System.Drawing.Point(104, 83)
        Me.TxtCompanyCompanyName.Name = "TxtCompanyCompanyName"
        Me.TxtCompanyCompanyName.ReadOnly = True
        Me.TxtCompanyCompanyName.Size = New System.Drawing.Size(497, 21)
        Me.TxtCompanyCompanyName.TabIndex = 65
        '
        'TxtCompanyTaxRegistrationNumber
        '
        Me.TxtCompanyTaxRegistrationNumber.Location = New System.Drawing.Point(104, 57)
        Me.TxtCompanyTaxRegistrationNumber.Name = "TxtCompanyTaxRegistrationNumber"
        Me.TxtCompanyTaxRegistrationNumber.ReadOnly = True
        Me.TxtCompanyTaxRegistrationNumber.Size = New System.Drawing.Size(100, 21)
        Me.TxtCompanyTaxRegistrationNumber.TabIndex = 64
        '
        'LblCompanyCompanyId
        '
        Me.LblCompanyCompanyId.AutoSize = True
        Me.LblCompanyCompanyId.Location = New System.Drawing.Point(6, 31)
        Me.LblCompanyCompanyId.Name = "LblCompanyCompanyId"
        Me.LblCompanyCompanyId.Size = New System.Drawing.Size(92, 13)
        Me.LblCompanyCompanyId.TabIndex = 63
        Me.LblCompanyCompanyId.Text = "Registo Comercial"
        '
        'TxtCompanyCompanyId
        '
        Me.TxtCompanyCompanyId.Location = New System.Drawing.Point(104, 31)
        Me.TxtCompanyCompanyId.Name = "TxtCompanyCompanyId"
        Me.TxtCompanyCompanyId.ReadOnly = True
        Me.TxtCompanyCompanyId.Size = New System.Drawing.Size(497, 21)
        Me.TxtCompanyCompanyId.TabIndex = 62
        '
        'GrpHeaderFile
        '
        Me.GrpHeaderFile.Controls.Add(Me.LblHeaderProductVersion)
        Me.GrpHeaderFile.Controls.Add(Me.LblHeaderProductId)
        Me.GrpHeaderFile.Controls.Add(Me.LblHeaderSoftwareCertificateNumber)
        Me.GrpHeaderFile.Controls.Add(Me.LblHeaderProductCompanyTaxId)
        Me.GrpHeaderFile.Controls.Add(Me.TxtHeaderProductVersion)
        Me.GrpHeaderFile.Controls.Add(Me.TxtHeaderProductId)
        Me.GrpHeaderFile.Controls.Add(Me.TxtHeaderSoftwareCertificateNumber)
        Me.GrpHeaderFile.Controls.Add(Me.TxtHeaderProductCompanyTaxId)
        Me.GrpHeaderFile.Controls.Add(Me.LblHeaderDateCreated)
        Me.GrpHeaderFile.Controls.Add(Me.LblHeaderCurrencyCode)
        Me.GrpHeaderFile.Controls.Add(Me.LblHeaderEndDate)
        Me.GrpHeaderFile.Controls.Add(Me.LblHeaderStartDate)
        Me.GrpHeaderFile.Controls.Add(Me.LblHeaderFiscalYear)
        Me.GrpHeaderFile.Controls.Add(Me.LblHeaderTaxAccountingBasis)
        Me.GrpHeaderFile.Controls.Add(Me.LblHeaderAuditFileVersion)
        Me.GrpHeaderFile.Controls.Add(Me.TxtHeaderDateCreated)
        Me.GrpHeaderFile.Controls.Add(Me.TxtHeaderCurrencyCode)
        Me.GrpHeaderFile.Controls.Add(Me.TxtHeaderEndDate)
        Me.GrpHeaderFile.Controls.Add(Me.TxtHeaderStartDate)
        Me.GrpHeaderFile.Controls.Add(Me.TxtHeaderFiscalYear)
        Me.GrpHeaderFile.Controls.Add(Me.TxtHeaderTaxAccountingBasis)
        Me.GrpHeaderFile.Controls.Add(Me.TxtHeaderAuditFileVersion)
        Me.GrpHeaderFile.Location = New System.Drawing.Point(6, 28)
        Me.GrpHeaderFile.Name = "GrpHeaderFile"
        Me.GrpHeaderFile.Size = New System.Drawing.Size(611, 191)
        Me.GrpHeaderFile.TabIndex = 22
        Me.GrpHeaderFile.TabStop = False
        Me.GrpHeaderFile.Text = "Ficheiro"
        '
        'LblHeaderProductVersion
        '
        Me.LblHeaderProductVersion.AutoSize = True
        Me.LblHeaderProductVersion.Location = New System.Drawing.Point(407, 164)
        Me.LblHeaderProductVersion.Name = "LblHeaderProductVersion"
        Me.LblHeaderProductVersion.Size = New System.Drawing.Size(87, 13)
        Me.LblHeaderProductVersion.TabIndex = 43
        Me.LblHeaderProductVersion.Text = "Versão Aplicação"
        '
        'LblHeaderProductId
        '
        Me.LblHeaderProductId.AutoSize = True
        Me.LblHeaderProductId.Location = New System.Drawing.Point(6, 161)
        Me.LblHeaderProductId.Name = "LblHeaderProductId"
        Me.LblHeaderProductId.Size = New System.Drawing.Size(83, 13)
        Me.LblHeaderProductId.TabIndex = 42
        Me.LblHeaderProductId.Text = "Nome Aplicação"
        '
        'LblHeaderSoftwareCertificateNumber
        '
        Me.LblHeaderSoftwareCertificateNumber.AutoSize = True
        Me.LblHeaderSoftwareCertificateNumber.Location = New System.Drawing.Point(343, 138)
        Me.LblHeaderSoftwareCertificateNumber.Name = "LblHeaderSoftwareCertificateNumber"
        Me.LblHeaderSoftwareCertificateNumber.Size = New System.Drawing.Size(151, 13)
        Me.LblHeaderSoftwareCertificateNumber.TabIndex = 41
        Me.LblHeaderSoftwareCertificateNumber.Text = "Certificado Entidade Produtora"
        '
        'LblHeaderProductCompanyTaxId
        '
        Me.LblHeaderProductCompanyTaxId.AutoSize = True
        Me.LblHeaderProductCompanyTaxId.Location = New System.Drawing.Point(6, 135)
        Me.LblHeaderProductCompanyTaxId.Name = "LblHeaderProductCompanyTaxId"
        Me.LblHeaderProductCompanyTaxId.Size = New System.Drawing.Size(159, 13)
        Me.LblHeaderProductCompanyTaxId.TabIndex = 40
        Me.LblHeaderProductCompanyTaxId.Text = "NIF Entidade Produtora Software"
        '
        'TxtHeaderProductVersion
        '
        Me.TxtHeaderProductVersion.Location = New System.Drawing.Point(503, 161)
        Me.TxtHeaderProductVersion.Name = "TxtHeaderProductVersion"
        Me.TxtHeaderProductVersion.ReadOnly = True
        Me.TxtHeaderProductVersion.Size = New System.Drawing.Size(98, 21)
        Me.TxtHeaderProductVersion.TabIndex = 39
        '
        'TxtHeaderProductId
        '
        Me.TxtHeaderProductId.Location = New System.Drawing.Point(175, 161)
        Me.TxtHeaderProductId.Name = "TxtHeaderProductId"
        Me.TxtHeaderProductId.ReadOnly = True
        Me.TxtHeaderProductId.Size = New System.Drawing.Size(149, 21)
        Me.TxtHeaderProductId.TabIndex = 38
        '
        'TxtHeaderSoftwareCertificateNumber
        '
        Me.TxtHeaderSoftwareCertificateNumber.Location = New System.Drawing.Point(503, 135)
        Me.TxtHeaderSoftwareCertificateNumber.Name = "TxtHeaderSoftwareCertificateNumber"
        Me.TxtHeaderSoftwareCertificateNumber.ReadOnly = True
        Me.TxtHeaderSoftwareCertificateNumber.Size = New System.Drawing.Size(98, 21)
        Me.TxtHeaderSoftwareCertificateNumber.TabIndex = 37
        '
        'TxtHeaderProductCompanyTaxId
        '
        Me.TxtHeaderProductCompanyTaxId.Location = New System.Drawing.Point(175, 135)
        Me.TxtHeaderProductCompanyTaxId.Name = "TxtHeaderProductCompanyTaxId"
        Me.TxtHeaderProductCompanyTaxId.ReadOnly = True
        Me.TxtHeaderProductCompanyTaxId.Size = New System.Drawing.Size(149, 21)
        Me.TxtHeaderProductCompanyTaxId.TabIndex = 36
        '
        'LblHeaderDateCreated
        '
        Me.LblHeaderDateCreated.AutoSize = True
        Me.LblHeaderDateCreated.Location = New System.Drawing.Point(6, 83)
        Me.LblHeaderDateCreated.Name = "LblHeaderDateCreated"
        Me.LblHeaderDateCreated.Size = New System.Drawing.Size(68, 13)
        Me.LblHeaderDateCreated.TabIndex = 35
        Me.LblHeaderDateCreated.Text = "Data Criação"
        '
        'LblHeaderCurrencyCode
        '
        Me.LblHeaderCurrencyCode.AutoSize = True
        Me.LblHeaderCurrencyCode.Location = New System.Drawing.Point(6, 57)
        Me.LblHeaderCurrencyCode.Name = "LblHeaderCurrencyCode"
        Me.LblHeaderCurrencyCode.Size = New System.Drawing.Size(40, 13)
        Me.LblHeaderCurrencyCode.TabIndex = 34
        Me.LblHeaderCurrencyCode.Text = "Moeda"
        '
        'LblHeaderEndDate
        '
        Me.LblHeaderEndDate.AutoSize = True
        Me.LblHeaderEndDate.Location = New System.Drawing.Point(392, 112)
        Me.LblHeaderEndDate.Name = "LblHeaderEndDate"
        Me.LblHeaderEndDate.Size = New System.Drawing.Size(102, 13)
        Me.LblHeaderEndDate.TabIndex = 33
        Me.LblHeaderEndDate.Text = "Data Fim do Período"
        '
        'LblHeaderStartDate
        '
        Me.LblHeaderStartDate.AutoSize = True
        Me.LblHeaderStartDate.Location = New System.Drawing.Point(6, 109)
        Me.LblHeaderStartDate.Name = "LblHeaderStartDate"
        Me.LblHeaderStartDate.Size = New System.Drawing.Size(111, 13)
        Me.LblHeaderStartDate.TabIndex = 32
        Me.LblHeaderStartDate.Text = "Data Início do Período"
        '
        'LblHeaderFiscalYear
        '
        Me.LblHeaderFiscalYear.AutoSize = True
        Me.LblHeaderFiscalYear.Location = New System.Drawing.Point(441, 60)
        Me.LblHeaderFiscalYear.Name = "LblHeaderFiscalYear"
        Me.LblHeaderFiscalYear.Size = New System.Drawing.Size(54, 13)
        Me.LblHeaderFiscalYear.TabIndex = 31
        Me.LblHeaderFiscalYear.Text = "Ano Fiscal"
        '
        'LblHeaderTaxAccountingBasis
        '
        Me.LblHeaderTaxAccountingBasis.AutoSize = True
        Me.LblHeaderTaxAccountingBasis.Location = New System.Drawing.Point(386, 31)
        Me.LblHeaderTaxAccountingBasis.Name = "LblHeaderTaxAccountingBasis"
        Me.LblHeaderTaxAccountingBasis.Size = New System.Drawing.Size(112, 13)
        Me.LblHeaderTaxAccountingBasis.TabIndex = 30
        Me.LblHeaderTaxAccountingBasis.Text = "Sistema Contabilístico"
        '
        'LblHeaderAuditFileVersion
        '
        Me.LblHeaderAuditFileVersion.AutoSize = True
        Me.LblHeaderAuditFileVersion.Location = New System.Drawing.Point(6, 31)
        Me.LblHeaderAuditFileVersion.Name = "LblHeaderAuditFileVersion"
        Me.LblHeaderAuditFileVersion.Size = New System.Drawing.Size(161, 13)
        Me.LblHeaderAuditFileVersion.TabIndex = 29
        Me.LblHeaderAuditFileVersion.Text = "Ficheiro de Auditoria Informática"
        '
        'TxtHeaderDateCreated
        '
        Me.TxtHeaderDateCreated.Location = New System.Drawing.Point(175, 83)
        Me.TxtHeaderDateCreated.Name = "TxtHeaderDateCreated"
        Me.TxtHeaderDateCreated.ReadOnly = True
        Me.TxtHeaderDateCreated.Size = New System.Drawing.Size(100, 21)
        Me.TxtHeaderDateCreated.TabIndex = 28
        '
        'TxtHeaderCurrencyCode
        '
        Me.TxtHeaderCurrencyCode.Location = New System.Drawing.Point(175, 57)
        Me.TxtHeaderCurrencyCode.Name = "TxtHeaderCurrencyCode"
        Me.TxtHeaderCurrencyCode.ReadOnly = True
        Me.TxtHeaderCurrencyCode.Size = New System.Drawing.Size(100, 21)
        Me.TxtHeaderCurrencyCode.TabIndex = 27
        '
        'TxtHeaderEndDate
        '
        Me.TxtHeaderEndDate.Location = New System.Drawing.Point(503, 109)
        Me.TxtHeaderEndDate.Name = "TxtHeaderEndDate"
        Me.TxtHeaderEndDate.ReadOnly = True
        Me.TxtHeaderEndDate.Size = New System.Drawing.Size(98, 21)
        Me.TxtHeaderEndDate.TabIndex = 26
        '
        'TxtHeaderStartDate
        '
        Me.TxtHeaderStartDate.Location = New System.Drawing.Point(175, 109)
        Me.TxtHeaderStartDate.Name = "TxtHeaderStartDate"
        Me.TxtHeaderStartDate.ReadOnly = True
        Me.TxtHeaderStartDate.Size = New System.Drawing.Size(100, 21)
        Me.TxtHeaderStartDate.TabIndex = 25
        '
        'TxtHeaderFiscalYear
        '
        Me.TxtHeaderFiscalYear.Location = New System.Drawing.Point(503, 57)
        Me.TxtHeaderFiscalYear.Name = "TxtHeaderFiscalYear"
        Me.TxtHeaderFiscalYear.ReadOnly = True
        Me.TxtHeaderFiscalYear.Size = New System.Drawing.Size(98, 21)
        Me.TxtHeaderFiscalYear.TabIndex = 24
        '
        'TxtHeaderTaxAccountingBasis
        '
        Me.TxtHeaderTaxAccountingBasis.Location = New System.Drawing.Point(503, 31)
        Me.TxtHeaderTaxAccountingBasis.Name = "TxtHeaderTaxAccountingBasis"
        Me.TxtHeaderTaxAccountingBasis.ReadOnly = True
        Me.TxtHeaderTaxAccountingBasis.Size = New System.Drawing.Size(25, 21)
        Me.TxtHeaderTaxAccountingBasis.TabIndex = 23
        '
        'TxtHeaderAuditFileVersion
        '
        Me.TxtHeaderAuditFileVersion.Location = New System.Drawing.Point(175, 31)
        Me.TxtHeaderAuditFileVersion.Name = "TxtHeaderAuditFileVersion"
        Me.TxtHeaderAuditFileVersion.ReadOnly = True
        Me.TxtHeaderAuditFileVersion.Size = New System.Drawing.Size(100, 21)
        Me.TxtHeaderAuditFileVersion.TabIndex = 22
        '
        'TbpCustomers
        '
        Me.TbpCustomers.Controls.Add(Me.LblCustomers)
        Me.TbpCustomers.Controls.Add(Me.LblCustomersCount)
        Me.TbpCustomers.Controls.Add(Me.TxtCustomersCount)
        Me.TbpCustomers.Controls.Add(Me.DgvCustomersList)
        Me.TbpCustomers.Location = New System.Drawing.Point(4, 22)
        Me.TbpCustomers.Name = "TbpCustomers"
        Me.TbpCustomers.Padding = New System.Windows.Forms.Padding(3)
        Me.TbpCustomers.Size = New System.Drawing.Size(1232, 606)
        Me.TbpCustomers.TabIndex = 1
        Me.TbpCustomers.Text = "2.2 Clientes"
        Me.TbpCustomers.UseVisualStyleBackColor = True
        '
        'LblCustomers
        '
        Me.LblCustomers.AutoSize = True
        Me.LblCustomers.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomers.ForeColor = System.Drawing.Color.Green
        Me.LblCustomers.Location = New System.Drawing.Point(8, 6)
        Me.LblCustomers.Name = "LblCustomers"
        Me.LblCustomers.Size = New System.Drawing.Size(86, 19)
        Me.LblCustomers.TabIndex = 73
        Me.LblCustomers.Text = "2.2 Clientes"
        '
        'LblCustomersCount
        '
        Me.LblCustomersCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomersCount.AutoSize = True
        Me.LblCustomersCount.Location = New System.Drawing.Point(1156, 9)
        Me.LblCustomersCount.Name = "LblCustomersCount"
        Me.LblCustomersCount.Size = New System.Drawing.Size(12, 13)
        Me.LblCustomersCount.TabIndex = 55
        Me.LblCustomersCount.Text = "#"
        '
        'TxtCustomersCount
        '
        Me.TxtCustomersCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCustomersCount.Location = New System.Drawing.Point(1176, 6)
        Me.TxtCustomersCount.Name = "TxtCustomersCount"
        Me.TxtCustomersCount.ReadOnly = True
        Me.TxtCustomersCount.Size = New System.Drawing.Size(50, 21)
        Me.TxtCustomersCount.TabIndex = 54
        Me.TxtCustomersCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgvCustomersList
        '
        Me.DgvCustomersList.AllowUserToAddRows = False
        Me.DgvCustomersList.AllowUserToDeleteRows = False
        Me.DgvCustomersList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvCustomersList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCustomersList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcCustomersCustomerId, Me.DgcCustomersCustomerTaxId, Me.DgcCustomersCompanyName, Me.DgcCustomersCountry, Me.DgcCustomersSelfBillingIndicator})
        Me.DgvCustomersList.Location = New System.Drawing.Point(8, 33)
        Me.DgvCustomersList.Name = "DgvCustomersList"
        Me.DgvCustomersList.ReadOnly = True
        Me.DgvCustomersList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCustomersList.Size = New System.Drawing.Size(1221, 567)
        Me.DgvCustomersList.TabIndex = 2
        '
        'DgcCustomersCustomerId
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCustomersCustomerId.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgcCustomersCustomerId.HeaderText = "Cliente"
        Me.DgcCustomersCustomerId.Name = "DgcCustomersCustomerId"
        Me.DgcCustomersCustomerId.ReadOnly = True
        '
        'DgcCustomersCustomerTaxId
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCustomersCustomerTaxId.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgcCustomersCustomerTaxId.HeaderText = "NIF"
        Me.DgcCustomersCustomerTaxId.Name = "DgcCustomersCustomerTaxId"
        Me.DgcCustomersCustomerTaxId.ReadOnly = True
        '
        'DgcCustomersCompanyName
        '
        Me.DgcCustomersCompanyName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgcCustomersCompanyName.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgcCustomersCompanyName.HeaderText = "Nome"
        Me.DgcCustomersCompanyName.Name = "DgcCustomersCompanyName"
        Me.DgcCustomersCompanyName.ReadOnly = True
        '
        'DgcCustomersCountry
        '
        Me.DgcCustomersCountry.HeaderText = "Pais"
        Me.DgcCustomersCountry.Name = "DgcCustomersCountry"
        Me.DgcCustomersCountry.ReadOnly = True
        '
        'DgcCustomersSelfBillingIndicator
        '
        Me.DgcCustomersSelfBillingIndicator.HeaderText = "Autofaturação"
        Me.DgcCustomersSelfBillingIndicator.Name = "DgcCustomersSelfBillingIndicator"
        Me.DgcCustomersSelfBillingIndicator.ReadOnly = True
        '
        'TbpSuppliers
        '
        Me.TbpSuppliers.Controls.Add(Me.LblSuppliers)
        Me.TbpSuppliers.Controls.Add(Me.LblSuppliersCount)
        Me.TbpSuppliers.Controls.Add(Me.TxtSuppliersCount)
        Me.TbpSuppliers.Controls.Add(Me.DgvSuppliersList)
        Me.TbpSuppliers.Location = New System.Drawing.Point(4, 22)
        Me.TbpSuppliers.Name = "TbpSuppliers"
        Me.TbpSuppliers.Size = New System.Drawing.Size(1232, 606)
        Me.TbpSuppliers.TabIndex = 2
        Me.TbpSuppliers.Text = "2.3 Fornecedores"
        Me.TbpSuppliers.UseVisualStyleBackColor = True
        '
        'LblSuppliers
        '
        Me.LblSuppliers.AutoSize = True
        Me.LblSuppliers.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSuppliers.ForeColor = System.Drawing.Color.Maroon
        Me.LblSuppliers.Location = New System.Drawing.Point(8, 6)
        Me.LblSuppliers.Name = "LblSuppliers"
        Me.LblSuppliers.Size = New System.Drawing.Size(125, 19)
        Me.LblSuppliers.TabIndex = 74
        Me.LblSuppliers.Text = "2.3 Fornecedores"
        '
        'LblSuppliersCount
        '
        Me.LblSuppliersCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSuppliersCount.AutoSize = True
        Me.LblSuppliersCount.Location = New System.Drawing.Point(1156, 9)
        Me.LblSuppliersCount.Name = "LblSuppliersCount"
        Me.LblSuppliersCount.Size = New System.Drawing.Size(12, 13)
        Me.LblSuppliersCount.TabIndex = 55
        Me.LblSuppliersCount.Text = "#"
        '
        'TxtSuppliersCount
        '
        Me.TxtSuppliersCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSuppliersCount.Location = New System.Drawing.Point(1176, 6)
        Me.TxtSuppliersCount.Name = "TxtSuppliersCount"
        Me.TxtSuppliersCount.ReadOnly = True
        Me.TxtSuppliersCount.Size = New System.Drawing.Size(50, 21)
        Me.TxtSuppliersCount.TabIndex = 54
        Me.TxtSuppliersCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgvSuppliersList
        '
        Me.DgvSuppliersList.AllowUserToAddRows = False
        Me.DgvSuppliersList.AllowUserToDeleteRows = False
        Me.DgvSuppliersList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvSuppliersList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvSuppliersList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcSuppliersSupplierId, Me.DgcSuppliersSupplierTaxId, Me.DgcSuppliersCompanyName, Me.DgcSuppliersCountry, Me.DgcSuppliersSelfBillingIndicator})
        Me.DgvSuppliersList.Location = New System.Drawing.Point(8, 33)
        Me.DgvSuppliersList.Name = "DgvSuppliersList"
        Me.DgvSuppliersList.ReadOnly = True
        Me.DgvSuppliersList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvSuppliersList.Size = New System.Drawing.Size(1221, 570)
        Me.DgvSuppliersList.TabIndex = 6
        '
        'DgcSuppliersSupplierId
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSuppliersSupplierId.DefaultCellStyle = DataGridViewCellStyle44
        Me.DgcSuppliersSupplierId.HeaderText = "Fornecedor"
        Me.DgcSuppliersSupplierId.Name = "DgcSuppliersSupplierId"
        Me.DgcSuppliersSupplierId.ReadOnly = True
        '
        'DgcSuppliersSupplierTaxId
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSuppliersSupplierTaxId.DefaultCellStyle = DataGridViewCellStyle45
        Me.DgcSuppliersSupplierTaxId.HeaderText = "NIF"
        Me.DgcSuppliersSupplierTaxId.Name = "DgcSuppliersSupplierTaxId"
        Me.DgcSuppliersSupplierTaxId.ReadOnly = True
        '
        'DgcSuppliersCompanyName
        '
        Me.DgcSuppliersCompanyName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgcSuppliersCompanyName.DefaultCellStyle = DataGridViewCellStyle46
        Me.DgcSuppliersCompanyName.HeaderText = "Nome"
        Me.DgcSuppliersCompanyName.Name = "DgcSuppliersCompanyName"
        Me.DgcSuppliersCompanyName.ReadOnly = True
        '
        'DgcSuppliersCountry
        '
        Me.DgcSuppliersCountry.HeaderText = "Pais"
        Me.DgcSuppliersCountry.Name = "DgcSuppliersCountry"
        Me.DgcSuppliersCountry.ReadOnly = True
        Me.DgcSuppliersCountry.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcSuppliersCountry.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DgcSuppliersSelfBillingIndicator
        '
        Me.DgcSuppliersSelfBillingIndicator.HeaderText = "Autofaturação"
        Me.DgcSuppliersSelfBillingIndicator.Name = "DgcSuppliersSelfBillingIndicator"
        Me.DgcSuppliersSelfBillingIndicator.ReadOnly = True
        '
        'TbpProducts
        '
        Me.TbpProducts.Controls.Add(Me.LblProducts)
        Me.TbpProducts.Controls.Add(Me.LblProductsCount)
        Me.TbpProducts.Controls.Add(Me.TxtProductsCount)
        Me.TbpProducts.Controls.Add(Me.DgvProductsList)
        Me.TbpProducts.Location = New System.Drawing.Point(4, 22)
        Me.TbpProducts.Name = "TbpProducts"
        Me.TbpProducts.Size = New System.Drawing.Size(1232, 606)
        Me.TbpProducts.TabIndex = 3
        Me.TbpProducts.Text = "2.4 Produtos"
        Me.TbpProducts.UseVisualStyleBackColor = True
        '
        'LblProducts
        '
        Me.LblProducts.AutoSize = True
        Me.LblProducts.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProducts.ForeColor = System.Drawing.Color.Olive
        Me.LblProducts.Location = New System.Drawing.Point(8, 6)
        Me.LblProducts.Name = "LblProducts"
        Me.LblProducts.Size = New System.Drawing.Size(96, 19)
        Me.LblProducts.TabIndex = 75
        Me.LblProducts.Text = "2.4 Produtos"
        '
        'LblProductsCount
        '
        Me.LblProductsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProductsCount.AutoSize = True
        Me.LblProductsCount.Location = New System.Drawing.Point(1156, 9)
        Me.LblProductsCount.Name = "LblProductsCount"
        Me.LblProductsCount.Size = New System.Drawing.Size(12, 13)
        Me.LblProductsCount.TabIndex = 55
        Me.LblProductsCount.Text = "#"
        '
        'TxtProductsCount
        '
        Me.TxtProductsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtProductsCount.Location = New System.Drawing.Point(1176, 6)
        Me.TxtProductsCount.Name = "TxtProductsCount"
        Me.TxtProductsCount.ReadOnly = True
        Me.TxtProductsCount.Size = New System.Drawing.Size(50, 21)
        Me.TxtProductsCount.TabIndex = 54
        Me.TxtProductsCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgvProductsList
        '
        Me.DgvProductsList.AllowUserToAddRows = False
        Me.DgvProductsList.AllowUserToDeleteRows = False
        Me.DgvProductsList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvProductsList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvProductsList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcProductsType, Me.DgcProductsProductCode, Me.DgcProductsProductDescription})
        Me.DgvProductsList.Location = New System.Drawing.Point(8, 33)
        Me.DgvProductsList.Name = "DgvProductsList"
        Me.DgvProductsList.ReadOnly = True
        Me.DgvProductsList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvProductsList.Size = New System.Drawing.Size(1221, 570)
        Me.DgvProductsList.TabIndex = 2
        '
        'DgcProductsType
        '
        Me.DgcProductsType.HeaderText = "Tipo"
        Me.DgcProductsType.Name = "DgcProductsType"
        Me.DgcProductsType.ReadOnly = True
        Me.DgcProductsType.Width = 50
        '
        'DgcProductsProductCode
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgcProductsProductCode.DefaultCellStyle = DataGridViewCellStyle47
        Me.DgcProductsProductCode.HeaderText = "Código"
        Me.DgcProductsProductCode.Name = "DgcProductsProductCode"
        Me.DgcProductsProductCode.ReadOnly = True
        '
        'DgcProductsProductDescription
        '
        Me.DgcProductsProductDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgcProductsProductDescription.DefaultCellStyle = DataGridViewCellStyle48
        Me.DgcProductsProductDescription.HeaderText = "Descrição"
        Me.DgcProductsProductDescription.Name = "DgcProductsProductDescription"
        Me.DgcProductsProductDescription.ReadOnly = True
        '
        'TbpTaxesTable
        '
        Me.TbpTaxesTable.Controls.Add(Me.LblTaxesTable)
        Me.TbpTaxesTable.Controls.Add(Me.LblTaxesTableCount)
        Me.TbpTaxesTable.Controls.Add(Me.TxtTaxesTableEntryCount)
        Me.TbpTaxesTable.Controls.Add(Me.DgvTaxesTableList)
        Me.TbpTaxesTable.Location = New System.Drawing.Point(4, 22)
        Me.TbpTaxesTable.Name = "TbpTaxesTable"
        Me.TbpTaxesTable.Size = New System.Drawing.Size(1232, 606)
        Me.TbpTaxesTable.TabIndex = 17
        Me.TbpTaxesTable.Text = "2.5 Tabela de Impostos"
        Me.TbpTaxesTable.UseVisualStyleBackColor = True
        '
        'LblTaxesTable
        '
        Me.LblTaxesTable.AutoSize = True
        Me.LblTaxesTable.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTaxesTable.ForeColor = System.Drawing.Color.Navy
        Me.LblTaxesTable.Location = New System.Drawing.Point(8, 6)
        Me.LblTaxesTable.Name = "LblTaxesTable"
        Me.LblTaxesTable.Size = New System.Drawing.Size(164, 19)
        Me.LblTaxesTable.TabIndex = 76
        Me.LblTaxesTable.Text = "2.5 Tabela de Impostos"
        '
        'LblTaxesTableCount
        '
        Me.LblTaxesTableCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTaxesTableCount.AutoSize = True
        Me.LblTaxesTableCount.Location = New System.Drawing.Point(1156, 9)
        Me.LblTaxesTableCount.Name = "LblTaxesTableCount"
        Me.LblTaxesTableCount.Size = New System.Drawing.Size(12, 13)
        Me.LblTaxesTableCount.TabIndex = 55
        Me.LblTaxesTableCount.Text = "#"
        '
        'TxtTaxesTableEntryCount
        '
        Me.TxtTaxesTableEntryCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTaxesTableEntryCount.Location = New System.Drawing.Point(1176, 6)
        Me.TxtTaxesTableEntryCount.Name = "TxtTaxesTableEntryCount"
        Me.TxtTaxesTableEntryCount.ReadOnly = True
        Me.TxtTaxesTableEntryCount.Size = New System.Drawing.Size(50, 21)
        Me.TxtTaxesTableEntryCount.TabIndex = 54
        Me.TxtTaxesTableEntryCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgvTaxesTableList
        '
        Me.DgvTaxesTableList.AllowUserToAddRows = False
        Me.DgvTaxesTableList.AllowUserToDeleteRows = False
        Me.DgvTaxesTableList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvTaxesTableList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvTaxesTableList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcTaxesTableTaxType, Me.DgcTaxesTableTaxCountryRegion, Me.DgcTaxesTableTaxCode, Me.DgcTaxesTableDescription, Me.DgcTaxesTableTaxPercentage})
        Me.DgvTaxesTableList.Location = New System.Drawing.Point(8, 33)
        Me.DgvTaxesTableList.Name = "DgvTaxesTableList"
        Me.DgvTaxesTableList.ReadOnly = True
        Me.DgvTaxesTableList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvTaxesTableList.Size = New System.Drawing.Size(1221, 570)
        Me.DgvTaxesTableList.TabIndex = 4
        '
        'DgcTaxesTableTaxType
        '
        Me.DgcTaxesTableTaxType.HeaderText = "Tipo"
        Me.DgcTaxesTableTaxType.Name = "DgcTaxesTableTaxType"
        Me.DgcTaxesTableTaxType.ReadOnly = True
        Me.DgcTaxesTableTaxType.Width = 50
        '
        'DgcTaxesTableTaxCountryRegion
        '
        Me.DgcTaxesTableTaxCountryRegion.HeaderText = "Região"
        Me.DgcTaxesTableTaxCountryRegion.Name = "DgcTaxesTableTaxCountryRegion"
        Me.DgcTaxesTableTaxCountryRegion.ReadOnly = True
        Me.DgcTaxesTableTaxCountryRegion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcTaxesTableTaxCountryRegion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DgcTaxesTableTaxCode
        '
        Me.DgcTaxesTableTaxCode.HeaderText = "Código"
        Me.DgcTaxesTableTaxCode.Name = "DgcTaxesTableTaxCode"
        Me.DgcTaxesTableTaxCode.ReadOnly = True
        Me.DgcTaxesTableTaxCode.Width = 50
        '
        'DgcTaxesTableDescription
        '
        Me.DgcTaxesTableDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgcTaxesTableDescription.HeaderText = "Descrição"
        Me.DgcTaxesTableDescription.Name = "DgcTaxesTableDescription"
        Me.DgcTaxesTableDescription.ReadOnly = True
        '
        'DgcTaxesTableTaxPercentage
        '
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTaxesTableTaxPercentage.DefaultCellStyle = DataGridViewCellStyle49
        Me.DgcTaxesTableTaxPercentage.HeaderText = "Percentagem"
        Me.DgcTaxesTableTaxPercentage.Name = "DgcTaxesTableTaxPercentage"
        Me.DgcTaxesTableTaxPercentage.ReadOnly = True
        '
        'TbpSourceDocuments
        '
        Me.TbpSourceDocuments.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TbpSourceDocuments.Controls.Add(Me.LblSourceDocuments)
        Me.TbpSourceDocuments.Controls.Add(Me.LblSourceDocumentsCount)
        Me.TbpSourceDocuments.Controls.Add(Me.TxtSourceDocumentsCount)
        Me.TbpSourceDocuments.Controls.Add(Me.LblSourceDocumentsTotalCredit)
        Me.TbpSourceDocuments.Controls.Add(Me.TxtSourceDocumentsTotalCredit)
        Me.TbpSourceDocuments.Controls.Add(Me.LblSourceDocumentsTotalDebit)
        Me.TbpSourceDocuments.Controls.Add(Me.TxtSourceDocumentsTotalDebit)
        Me.TbpSourceDocuments.Controls.Add(Me.TbcDataSourceDocuments)
        Me.TbpSourceDocuments.Location = New System.Drawing.Point(4, 22)
        Me.TbpSourceDocuments.Name = "TbpSourceDocuments"
        Me.TbpSourceDocuments.Size = New System.Drawing.Size(1232, 606)
        Me.TbpSourceDocuments.TabIndex = 20
        Me.TbpSourceDocuments.Text = "4.1 Documentos Comerciais"
        '
        'LblSourceDocuments
        '
        Me.LblSourceDocuments.AutoSize = True
        Me.LblSourceDocuments.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSourceDocuments.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblSourceDocuments.Location = New System.Drawing.Point(8, 6)
        Me.LblSourceDocuments.Name = "LblSourceDocuments"
        Me.LblSourceDocuments.Size = New System.Drawing.Size(196, 19)
        Me.LblSourceDocuments.TabIndex = 72
        Me.LblSourceDocuments.Text = "4.1 Documentos Comerciais"
        '
        'LblSourceDocumentsCount
        '
        Me.LblSourceDocumentsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSourceDocumentsCount.AutoSize = True
        Me.LblSourceDocumentsCount.Location = New System.Drawing.Point(853, 9)
        Me.LblSourceDocumentsCount.Name = "LblSourceDocumentsCount"
        Me.LblSourceDocumentsCount.Size = New System.Drawing.Size(12, 13)
        Me.LblSourceDocumentsCount.TabIndex = 71
        Me.LblSourceDocumentsCount.Text = "#"
        '
        'TxtSourceDocumentsCount
        '
        Me.TxtSourceDocumentsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSourceDocumentsCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSourceDocumentsCount.Location = New System.Drawing.Point(873, 6)
        Me.TxtSourceDocumentsCount.Name = "TxtSourceDocumentsCount"
        Me.TxtSourceDocumentsCount.ReadOnly = True
        Me.TxtSourceDocumentsCount.Size = New System.Drawing.Size(50, 21)
        Me.TxtSourceDocumentsCount.TabIndex = 70
        Me.TxtSourceDocumentsCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblSourceDocumentsTotalCredit
        '
        Me.LblSourceDocumentsTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSourceDocumentsTotalCredit.AutoSize = True
        Me.LblSourceDocumentsTotalCredit.Location = New System.Drawing.Point(1079, 9)
        Me.LblSourceDocumentsTotalCredit.Name = "LblSourceDocumentsTotalCredit"
        Me.LblSourceDocumentsTotalCredit.Size = New System.Drawing.Size(42, 13)
        Me.LblSourceDocumentsTotalCredit.TabIndex = 69
        Me.LblSourceDocumentsTotalCredit.Text = "Crédito"
        '
        'TxtSourceDocumentsTotalCredit
        '
        Me.TxtSourceDocumentsTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSourceDocumentsTotalCredit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSourceDocumentsTotalCredit.Location = New System.Drawing.Point(1125, 6)
        Me.TxtSourceDocumentsTotalCredit.Name = "TxtSourceDocumentsTotalCredit"
        Me.TxtSourceDocumentsTotalCredit.ReadOnly = True
        Me.TxtSourceDocumentsTotalCredit.Size = New System.Drawing.Size(100, 21)
        Me.TxtSourceDocumentsTotalCredit.TabIndex = 68
        Me.TxtSourceDocumentsTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblSourceDocumentsTotalDebit
        '
        Me.LblSourceDocumentsTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSourceDocumentsTotalDebit.AutoSize = True
        Me.LblSourceDocumentsTotalDebit.Location = New System.Drawing.Point(929, 9)
        Me.LblSourceDocumentsTotalDebit.Name = "LblSourceDocumentsTotalDebit"
        Me.LblSourceDocumentsTotalDebit.Size = New System.Drawing.Size(39, 13)
        Me.LblSourceDocumentsTotalDebit.TabIndex = 67
        Me.LblSourceDocumentsTotalDebit.Text = "Débito"
        '
        'TxtSourceDocumentsTotalDebit
        '
        Me.TxtSourceDocumentsTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSourceDocumentsTotalDebit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtSourceDocumentsTotalDebit.Location = New System.Drawing.Point(973, 6)
        Me.TxtSourceDocumentsTotalDebit.Name = "TxtSourceDocumentsTotalDebit"
        Me.TxtSourceDocumentsTotalDebit.ReadOnly = True
        Me.TxtSourceDocumentsTotalDebit.Size = New System.Drawing.Size(100, 21)
        Me.TxtSourceDocumentsTotalDebit.TabIndex = 66
        Me.TxtSourceDocumentsTotalDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TbcDataSourceDocuments
        '
        Me.TbcDataSourceDocuments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbcDataSourceDocuments.Controls.Add(Me.TbpInvoices)
        Me.TbcDataSourceDocuments.Controls.Add(Me.TbpSimplifiedInvoices)
        Me.TbcDataSourceDocuments.Controls.Add(Me.TbpInvoiceReceipts)
        Me.TbcDataSourceDocuments.Controls.Add(Me.TbpDownPaymentInvoices)
        Me.TbcDataSourceDocuments.Controls.Add(Me.TbpDebitNotes)
        Me.TbcDataSourceDocuments.Controls.Add(Me.TbpCreditNotes)
        Me.TbcDataSourceDocuments.Controls.Add(Me.TbpDownPaymentCreditNotes)
        Me.TbcDataSourceDocuments.Location = New System.Drawing.Point(8, 33)
        Me.TbcDataSourceDocuments.Name = "TbcDataSourceDocuments"
        Me.TbcDataSourceDocuments.SelectedIndex = 0
    End Sub

End Class
