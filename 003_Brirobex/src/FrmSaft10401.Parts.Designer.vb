' Designer parts 3, 5, 7 and 8 of the SAF-T form: the commit's InitializeComponent calls them,
' and the controls they set up are declared and created in the other parts. They lay out the
' sales invoice, goods movement, working document and payment tabs like the tabs of the parts
' that are present (grid of documents above, grid of lines below, count and totals on top).
Partial Class FrmSaft10401
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'LblInvoices
        '
        Me.LblInvoices.AutoSize = True
        Me.LblInvoices.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvoices.Location = New System.Drawing.Point(5, 6)
        Me.LblInvoices.Name = "LblInvoices"
        Me.LblInvoices.Text = "FT. Faturas"
        '
        'LblInvoicesCount
        '
        Me.LblInvoicesCount.AutoSize = True
        Me.LblInvoicesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInvoicesCount.Location = New System.Drawing.Point(838, 9)
        Me.LblInvoicesCount.Name = "LblInvoicesCount"
        Me.LblInvoicesCount.Text = "#"
        '
        'TxtInvoicesCount
        '
        Me.TxtInvoicesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtInvoicesCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtInvoicesCount.Name = "TxtInvoicesCount"
        Me.TxtInvoicesCount.ReadOnly = True
        Me.TxtInvoicesCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtInvoicesCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblInvoicesTotalCredit
        '
        Me.LblInvoicesTotalCredit.AutoSize = True
        Me.LblInvoicesTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInvoicesTotalCredit.Location = New System.Drawing.Point(1063, 9)
        Me.LblInvoicesTotalCredit.Name = "LblInvoicesTotalCredit"
        Me.LblInvoicesTotalCredit.Text = "Crédito"
        '
        'TxtInvoicesTotalCredit
        '
        Me.TxtInvoicesTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtInvoicesTotalCredit.Location = New System.Drawing.Point(1110, 6)
        Me.TxtInvoicesTotalCredit.Name = "TxtInvoicesTotalCredit"
        Me.TxtInvoicesTotalCredit.ReadOnly = True
        Me.TxtInvoicesTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtInvoicesTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Dim CsSaft1 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceLinesLineNumber
        '
        CsSaft1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceLinesLineNumber.DefaultCellStyle = CsSaft1
        Me.DgcInvoiceLinesLineNumber.HeaderText = "Linha"
        Me.DgcInvoiceLinesLineNumber.Name = "DgcInvoiceLinesLineNumber"
        Me.DgcInvoiceLinesLineNumber.ReadOnly = True
        Me.DgcInvoiceLinesLineNumber.Width = 40
        '
        'DgcInvoiceLinesProductCode
        '
        Me.DgcInvoiceLinesProductCode.HeaderText = "Produto"
        Me.DgcInvoiceLinesProductCode.Name = "DgcInvoiceLinesProductCode"
        Me.DgcInvoiceLinesProductCode.ReadOnly = True
        Me.DgcInvoiceLinesProductCode.Width = 100
        '
        'DgcInvoiceLinesDescription
        '
        Me.DgcInvoiceLinesDescription.HeaderText = "Descrição"
        Me.DgcInvoiceLinesDescription.Name = "DgcInvoiceLinesDescription"
        Me.DgcInvoiceLinesDescription.ReadOnly = True
        Me.DgcInvoiceLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft2 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceLinesQuantity
        '
        CsSaft2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceLinesQuantity.DefaultCellStyle = CsSaft2
        Me.DgcInvoiceLinesQuantity.HeaderText = "Quantidade"
        Me.DgcInvoiceLinesQuantity.Name = "DgcInvoiceLinesQuantity"
        Me.DgcInvoiceLinesQuantity.ReadOnly = True
        Me.DgcInvoiceLinesQuantity.Width = 75
        '
        'DgcInvoiceLinesUnitOfMeasure
        '
        Me.DgcInvoiceLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcInvoiceLinesUnitOfMeasure.Name = "DgcInvoiceLinesUnitOfMeasure"
        Me.DgcInvoiceLinesUnitOfMeasure.ReadOnly = True
        Me.DgcInvoiceLinesUnitOfMeasure.Width = 40
        Dim CsSaft3 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceLinesUnitPrice
        '
        CsSaft3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceLinesUnitPrice.DefaultCellStyle = CsSaft3
        Me.DgcInvoiceLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcInvoiceLinesUnitPrice.Name = "DgcInvoiceLinesUnitPrice"
        Me.DgcInvoiceLinesUnitPrice.ReadOnly = True
        Me.DgcInvoiceLinesUnitPrice.Width = 90
        Dim CsSaft4 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceLinesValue
        '
        CsSaft4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceLinesValue.DefaultCellStyle = CsSaft4
        Me.DgcInvoiceLinesValue.HeaderText = "Valor"
        Me.DgcInvoiceLinesValue.Name = "DgcInvoiceLinesValue"
        Me.DgcInvoiceLinesValue.ReadOnly = True
        Me.DgcInvoiceLinesValue.Width = 90
        Dim CsSaft5 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceLinesVAT
        '
        CsSaft5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceLinesVAT.DefaultCellStyle = CsSaft5
        Me.DgcInvoiceLinesVAT.HeaderText = "IVA"
        Me.DgcInvoiceLinesVAT.Name = "DgcInvoiceLinesVAT"
        Me.DgcInvoiceLinesVAT.ReadOnly = True
        Me.DgcInvoiceLinesVAT.Width = 50
        '
        'DgvInvoicesLines
        '
        Me.DgvInvoicesLines.AllowUserToAddRows = False
        Me.DgvInvoicesLines.AllowUserToDeleteRows = False
        Me.DgvInvoicesLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvInvoicesLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcInvoiceLinesLineNumber, Me.DgcInvoiceLinesProductCode, Me.DgcInvoiceLinesDescription, Me.DgcInvoiceLinesQuantity, Me.DgcInvoiceLinesUnitOfMeasure, Me.DgcInvoiceLinesUnitPrice, Me.DgcInvoiceLinesValue, Me.DgcInvoiceLinesVAT})
        Me.DgvInvoicesLines.Name = "DgvInvoicesLines"
        Me.DgvInvoicesLines.ReadOnly = True
        Me.DgvInvoicesLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvInvoicesLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvInvoicesLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvInvoicesLines.Size = New System.Drawing.Size(1202, 211)
        '
        'DgcInvoicesCode
        '
        Me.DgcInvoicesCode.HeaderText = "Documento"
        Me.DgcInvoicesCode.Name = "DgcInvoicesCode"
        Me.DgcInvoicesCode.ReadOnly = True
        Me.DgcInvoicesCode.Width = 110
        '
        'DgcInvoicesInvoiceStatus
        '
        Me.DgcInvoicesInvoiceStatus.HeaderText = "Estado"
        Me.DgcInvoicesInvoiceStatus.Name = "DgcInvoicesInvoiceStatus"
        Me.DgcInvoicesInvoiceStatus.ReadOnly = True
        Me.DgcInvoicesInvoiceStatus.Width = 50
        '
        'DgcInvoicesInvoiceDate
        '
        Me.DgcInvoicesInvoiceDate.HeaderText = "Data"
        Me.DgcInvoicesInvoiceDate.Name = "DgcInvoicesInvoiceDate"
        Me.DgcInvoicesInvoiceDate.ReadOnly = True
        Me.DgcInvoicesInvoiceDate.Width = 80
        Dim CsSaft6 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoicesCustomerId
        '
        CsSaft6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoicesCustomerId.DefaultCellStyle = CsSaft6
        Me.DgcInvoicesCustomerId.HeaderText = "Cliente"
        Me.DgcInvoicesCustomerId.Name = "DgcInvoicesCustomerId"
        Me.DgcInvoicesCustomerId.ReadOnly = True
        Me.DgcInvoicesCustomerId.Width = 70
        '
        'DgcInvoicesCustomerName
        '
        Me.DgcInvoicesCustomerName.HeaderText = "Nome"
        Me.DgcInvoicesCustomerName.Name = "DgcInvoicesCustomerName"
        Me.DgcInvoicesCustomerName.ReadOnly = True
        Me.DgcInvoicesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft7 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoicesTaxPayable
        '
        CsSaft7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoicesTaxPayable.DefaultCellStyle = CsSaft7
        Me.DgcInvoicesTaxPayable.HeaderText = "Imposto"
        Me.DgcInvoicesTaxPayable.Name = "DgcInvoicesTaxPayable"
        Me.DgcInvoicesTaxPayable.ReadOnly = True
        Me.DgcInvoicesTaxPayable.Width = 90
        Dim CsSaft8 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoicesNetTotal
        '
        CsSaft8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoicesNetTotal.DefaultCellStyle = CsSaft8
        Me.DgcInvoicesNetTotal.HeaderText = "Total Líquido"
        Me.DgcInvoicesNetTotal.Name = "DgcInvoicesNetTotal"
        Me.DgcInvoicesNetTotal.ReadOnly = True
        Me.DgcInvoicesNetTotal.Width = 90
        Dim CsSaft9 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoicesGrossTotal
        '
        CsSaft9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoicesGrossTotal.DefaultCellStyle = CsSaft9
        Me.DgcInvoicesGrossTotal.HeaderText = "Total"
        Me.DgcInvoicesGrossTotal.Name = "DgcInvoicesGrossTotal"
        Me.DgcInvoicesGrossTotal.ReadOnly = True
        Me.DgcInvoicesGrossTotal.Width = 90
        '
        'DgvInvoices
        '
        Me.DgvInvoices.AllowUserToAddRows = False
        Me.DgvInvoices.AllowUserToDeleteRows = False
        Me.DgvInvoices.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvInvoices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcInvoicesCode, Me.DgcInvoicesInvoiceStatus, Me.DgcInvoicesInvoiceDate, Me.DgcInvoicesCustomerId, Me.DgcInvoicesCustomerName, Me.DgcInvoicesTaxPayable, Me.DgcInvoicesNetTotal, Me.DgcInvoicesGrossTotal})
        Me.DgvInvoices.Name = "DgvInvoices"
        Me.DgvInvoices.ReadOnly = True
        Me.DgvInvoices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvInvoices.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvInvoices.Location = New System.Drawing.Point(8, 33)
        Me.DgvInvoices.Size = New System.Drawing.Size(1202, 291)
        '
        'TbpInvoices
        '
        Me.TbpInvoices.Controls.Add(Me.LblInvoices)
        Me.TbpInvoices.Controls.Add(Me.LblInvoicesCount)
        Me.TbpInvoices.Controls.Add(Me.TxtInvoicesCount)
        Me.TbpInvoices.Controls.Add(Me.LblInvoicesTotalCredit)
        Me.TbpInvoices.Controls.Add(Me.TxtInvoicesTotalCredit)
        Me.TbpInvoices.Controls.Add(Me.DgvInvoicesLines)
        Me.TbpInvoices.Controls.Add(Me.DgvInvoices)
        Me.TbpInvoices.Location = New System.Drawing.Point(4, 22)
        Me.TbpInvoices.Name = "TbpInvoices"
        Me.TbpInvoices.Size = New System.Drawing.Size(1213, 544)
        Me.TbpInvoices.Text = "FT. Faturas"
        Me.TbpInvoices.UseVisualStyleBackColor = True
        '
        'LblSimplifiedInvoices
        '
        Me.LblSimplifiedInvoices.AutoSize = True
        Me.LblSimplifiedInvoices.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSimplifiedInvoices.Location = New System.Drawing.Point(5, 6)
        Me.LblSimplifiedInvoices.Name = "LblSimplifiedInvoices"
        Me.LblSimplifiedInvoices.Text = "FS. Faturas Simplificadas"
        '
        'LblSimplifiedInvoicesCount
        '
        Me.LblSimplifiedInvoicesCount.AutoSize = True
        Me.LblSimplifiedInvoicesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSimplifiedInvoicesCount.Location = New System.Drawing.Point(838, 9)
        Me.LblSimplifiedInvoicesCount.Name = "LblSimplifiedInvoicesCount"
        Me.LblSimplifiedInvoicesCount.Text = "#"
        '
        'TxtSimplifiedInvoicesCount
        '
        Me.TxtSimplifiedInvoicesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSimplifiedInvoicesCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtSimplifiedInvoicesCount.Name = "TxtSimplifiedInvoicesCount"
        Me.TxtSimplifiedInvoicesCount.ReadOnly = True
        Me.TxtSimplifiedInvoicesCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtSimplifiedInvoicesCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblSimplifiedInvoicesTotalCredit
        '
        Me.LblSimplifiedInvoicesTotalCredit.AutoSize = True
        Me.LblSimplifiedInvoicesTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSimplifiedInvoicesTotalCredit.Location = New System.Drawing.Point(1063, 9)
        Me.LblSimplifiedInvoicesTotalCredit.Name = "LblSimplifiedInvoicesTotalCredit"
        Me.LblSimplifiedInvoicesTotalCredit.Text = "Crédito"
        '
        'TxtSimplifiedInvoicesTotalCredit
        '
        Me.TxtSimplifiedInvoicesTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSimplifiedInvoicesTotalCredit.Location = New System.Drawing.Point(1110, 6)
        Me.TxtSimplifiedInvoicesTotalCredit.Name = "TxtSimplifiedInvoicesTotalCredit"
        Me.TxtSimplifiedInvoicesTotalCredit.ReadOnly = True
        Me.TxtSimplifiedInvoicesTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtSimplifiedInvoicesTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Dim CsSaft10 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSimplifiedInvoiceLinesLineNumber
        '
        CsSaft10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSimplifiedInvoiceLinesLineNumber.DefaultCellStyle = CsSaft10
        Me.DgcSimplifiedInvoiceLinesLineNumber.HeaderText = "Linha"
        Me.DgcSimplifiedInvoiceLinesLineNumber.Name = "DgcSimplifiedInvoiceLinesLineNumber"
        Me.DgcSimplifiedInvoiceLinesLineNumber.ReadOnly = True
        Me.DgcSimplifiedInvoiceLinesLineNumber.Width = 40
        '
        'DgcSimplifiedInvoiceLinesProductCode
        '
        Me.DgcSimplifiedInvoiceLinesProductCode.HeaderText = "Produto"
        Me.DgcSimplifiedInvoiceLinesProductCode.Name = "DgcSimplifiedInvoiceLinesProductCode"
        Me.DgcSimplifiedInvoiceLinesProductCode.ReadOnly = True
        Me.DgcSimplifiedInvoiceLinesProductCode.Width = 100
        '
        'DgcSimplifiedInvoiceLinesDescription
        '
        Me.DgcSimplifiedInvoiceLinesDescription.HeaderText = "Descrição"
        Me.DgcSimplifiedInvoiceLinesDescription.Name = "DgcSimplifiedInvoiceLinesDescription"
        Me.DgcSimplifiedInvoiceLinesDescription.ReadOnly = True
        Me.DgcSimplifiedInvoiceLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft11 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSimplifiedInvoiceLinesQuantity
        '
        CsSaft11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSimplifiedInvoiceLinesQuantity.DefaultCellStyle = CsSaft11
        Me.DgcSimplifiedInvoiceLinesQuantity.HeaderText = "Quantidade"
        Me.DgcSimplifiedInvoiceLinesQuantity.Name = "DgcSimplifiedInvoiceLinesQuantity"
        Me.DgcSimplifiedInvoiceLinesQuantity.ReadOnly = True
        Me.DgcSimplifiedInvoiceLinesQuantity.Width = 75
        '
        'DgcSimplifiedInvoiceLinesUnitOfMeasure
        '
        Me.DgcSimplifiedInvoiceLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcSimplifiedInvoiceLinesUnitOfMeasure.Name = "DgcSimplifiedInvoiceLinesUnitOfMeasure"
        Me.DgcSimplifiedInvoiceLinesUnitOfMeasure.ReadOnly = True
        Me.DgcSimplifiedInvoiceLinesUnitOfMeasure.Width = 40
        Dim CsSaft12 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSimplifiedInvoiceLinesUnitPrice
        '
        CsSaft12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSimplifiedInvoiceLinesUnitPrice.DefaultCellStyle = CsSaft12
        Me.DgcSimplifiedInvoiceLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcSimplifiedInvoiceLinesUnitPrice.Name = "DgcSimplifiedInvoiceLinesUnitPrice"
        Me.DgcSimplifiedInvoiceLinesUnitPrice.ReadOnly = True
        Me.DgcSimplifiedInvoiceLinesUnitPrice.Width = 90
        Dim CsSaft13 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSimplifiedInvoiceLinesValue
        '
        CsSaft13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSimplifiedInvoiceLinesValue.DefaultCellStyle = CsSaft13
        Me.DgcSimplifiedInvoiceLinesValue.HeaderText = "Valor"
        Me.DgcSimplifiedInvoiceLinesValue.Name = "DgcSimplifiedInvoiceLinesValue"
        Me.DgcSimplifiedInvoiceLinesValue.ReadOnly = True
        Me.DgcSimplifiedInvoiceLinesValue.Width = 90
        Dim CsSaft14 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSimplifiedInvoiceLinesVAT
        '
        CsSaft14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSimplifiedInvoiceLinesVAT.DefaultCellStyle = CsSaft14
        Me.DgcSimplifiedInvoiceLinesVAT.HeaderText = "IVA"
        Me.DgcSimplifiedInvoiceLinesVAT.Name = "DgcSimplifiedInvoiceLinesVAT"
        Me.DgcSimplifiedInvoiceLinesVAT.ReadOnly = True
        Me.DgcSimplifiedInvoiceLinesVAT.Width = 50
        '
        'DgvSimplifiedInvoicesLines
        '
        Me.DgvSimplifiedInvoicesLines.AllowUserToAddRows = False
        Me.DgvSimplifiedInvoicesLines.AllowUserToDeleteRows = False
        Me.DgvSimplifiedInvoicesLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvSimplifiedInvoicesLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcSimplifiedInvoiceLinesLineNumber, Me.DgcSimplifiedInvoiceLinesProductCode, Me.DgcSimplifiedInvoiceLinesDescription, Me.DgcSimplifiedInvoiceLinesQuantity, Me.DgcSimplifiedInvoiceLinesUnitOfMeasure, Me.DgcSimplifiedInvoiceLinesUnitPrice, Me.DgcSimplifiedInvoiceLinesValue, Me.DgcSimplifiedInvoiceLinesVAT})
        Me.DgvSimplifiedInvoicesLines.Name = "DgvSimplifiedInvoicesLines"
        Me.DgvSimplifiedInvoicesLines.ReadOnly = True
        Me.DgvSimplifiedInvoicesLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvSimplifiedInvoicesLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvSimplifiedInvoicesLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvSimplifiedInvoicesLines.Size = New System.Drawing.Size(1202, 211)
        '
        'DgcSimplifiedInvoicesCode
        '
        Me.DgcSimplifiedInvoicesCode.HeaderText = "Documento"
        Me.DgcSimplifiedInvoicesCode.Name = "DgcSimplifiedInvoicesCode"
        Me.DgcSimplifiedInvoicesCode.ReadOnly = True
        Me.DgcSimplifiedInvoicesCode.Width = 110
        '
        'DgcSimplifiedInvoicesInvoiceStatus
        '
        Me.DgcSimplifiedInvoicesInvoiceStatus.HeaderText = "Estado"
        Me.DgcSimplifiedInvoicesInvoiceStatus.Name = "DgcSimplifiedInvoicesInvoiceStatus"
        Me.DgcSimplifiedInvoicesInvoiceStatus.ReadOnly = True
        Me.DgcSimplifiedInvoicesInvoiceStatus.Width = 50
        '
        'DgcSimplifiedInvoicesInvoiceDate
        '
        Me.DgcSimplifiedInvoicesInvoiceDate.HeaderText = "Data"
        Me.DgcSimplifiedInvoicesInvoiceDate.Name = "DgcSimplifiedInvoicesInvoiceDate"
        Me.DgcSimplifiedInvoicesInvoiceDate.ReadOnly = True
        Me.DgcSimplifiedInvoicesInvoiceDate.Width = 80
        Dim CsSaft15 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSimplifiedInvoicesCustomerId
        '
        CsSaft15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSimplifiedInvoicesCustomerId.DefaultCellStyle = CsSaft15
        Me.DgcSimplifiedInvoicesCustomerId.HeaderText = "Cliente"
        Me.DgcSimplifiedInvoicesCustomerId.Name = "DgcSimplifiedInvoicesCustomerId"
        Me.DgcSimplifiedInvoicesCustomerId.ReadOnly = True
        Me.DgcSimplifiedInvoicesCustomerId.Width = 70
        '
        'DgcSimplifiedInvoicesCustomerName
        '
        Me.DgcSimplifiedInvoicesCustomerName.HeaderText = "Nome"
        Me.DgcSimplifiedInvoicesCustomerName.Name = "DgcSimplifiedInvoicesCustomerName"
        Me.DgcSimplifiedInvoicesCustomerName.ReadOnly = True
        Me.DgcSimplifiedInvoicesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft16 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSimplifiedInvoicesTaxPayable
        '
        CsSaft16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSimplifiedInvoicesTaxPayable.DefaultCellStyle = CsSaft16
        Me.DgcSimplifiedInvoicesTaxPayable.HeaderText = "Imposto"
        Me.DgcSimplifiedInvoicesTaxPayable.Name = "DgcSimplifiedInvoicesTaxPayable"
        Me.DgcSimplifiedInvoicesTaxPayable.ReadOnly = True
        Me.DgcSimplifiedInvoicesTaxPayable.Width = 90
        Dim CsSaft17 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSimplifiedInvoicesNetTotal
        '
        CsSaft17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSimplifiedInvoicesNetTotal.DefaultCellStyle = CsSaft17
        Me.DgcSimplifiedInvoicesNetTotal.HeaderText = "Total Líquido"
        Me.DgcSimplifiedInvoicesNetTotal.Name = "DgcSimplifiedInvoicesNetTotal"
        Me.DgcSimplifiedInvoicesNetTotal.ReadOnly = True
        Me.DgcSimplifiedInvoicesNetTotal.Width = 90
        Dim CsSaft18 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSimplifiedInvoicesGrossTotal
        '
        CsSaft18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSimplifiedInvoicesGrossTotal.DefaultCellStyle = CsSaft18
        Me.DgcSimplifiedInvoicesGrossTotal.HeaderText = "Total"
        Me.DgcSimplifiedInvoicesGrossTotal.Name = "DgcSimplifiedInvoicesGrossTotal"
        Me.DgcSimplifiedInvoicesGrossTotal.ReadOnly = True
        Me.DgcSimplifiedInvoicesGrossTotal.Width = 90
        '
        'DgvSimplifiedInvoices
        '
        Me.DgvSimplifiedInvoices.AllowUserToAddRows = False
        Me.DgvSimplifiedInvoices.AllowUserToDeleteRows = False
        Me.DgvSimplifiedInvoices.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvSimplifiedInvoices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcSimplifiedInvoicesCode, Me.DgcSimplifiedInvoicesInvoiceStatus, Me.DgcSimplifiedInvoicesInvoiceDate, Me.DgcSimplifiedInvoicesCustomerId, Me.DgcSimplifiedInvoicesCustomerName, Me.DgcSimplifiedInvoicesTaxPayable, Me.DgcSimplifiedInvoicesNetTotal, Me.DgcSimplifiedInvoicesGrossTotal})
        Me.DgvSimplifiedInvoices.Name = "DgvSimplifiedInvoices"
        Me.DgvSimplifiedInvoices.ReadOnly = True
        Me.DgvSimplifiedInvoices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvSimplifiedInvoices.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvSimplifiedInvoices.Location = New System.Drawing.Point(8, 33)
        Me.DgvSimplifiedInvoices.Size = New System.Drawing.Size(1202, 291)
        '
        'TbpSimplifiedInvoices
        '
        Me.TbpSimplifiedInvoices.Controls.Add(Me.LblSimplifiedInvoices)
        Me.TbpSimplifiedInvoices.Controls.Add(Me.LblSimplifiedInvoicesCount)
        Me.TbpSimplifiedInvoices.Controls.Add(Me.TxtSimplifiedInvoicesCount)
        Me.TbpSimplifiedInvoices.Controls.Add(Me.LblSimplifiedInvoicesTotalCredit)
        Me.TbpSimplifiedInvoices.Controls.Add(Me.TxtSimplifiedInvoicesTotalCredit)
        Me.TbpSimplifiedInvoices.Controls.Add(Me.DgvSimplifiedInvoicesLines)
        Me.TbpSimplifiedInvoices.Controls.Add(Me.DgvSimplifiedInvoices)
        Me.TbpSimplifiedInvoices.Location = New System.Drawing.Point(4, 22)
        Me.TbpSimplifiedInvoices.Name = "TbpSimplifiedInvoices"
        Me.TbpSimplifiedInvoices.Size = New System.Drawing.Size(1213, 544)
        Me.TbpSimplifiedInvoices.Text = "FS. Faturas Simplificadas"
        Me.TbpSimplifiedInvoices.UseVisualStyleBackColor = True
        '
        'LblInvoiceReceipts
        '
        Me.LblInvoiceReceipts.AutoSize = True
        Me.LblInvoiceReceipts.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInvoiceReceipts.Location = New System.Drawing.Point(5, 6)
        Me.LblInvoiceReceipts.Name = "LblInvoiceReceipts"
        Me.LblInvoiceReceipts.Text = "FR. Faturas-Recibo"
        '
        'LblInvoiceReceiptsCount
        '
        Me.LblInvoiceReceiptsCount.AutoSize = True
        Me.LblInvoiceReceiptsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInvoiceReceiptsCount.Location = New System.Drawing.Point(838, 9)
        Me.LblInvoiceReceiptsCount.Name = "LblInvoiceReceiptsCount"
        Me.LblInvoiceReceiptsCount.Text = "#"
        '
        'TxtInvoiceReceiptsCount
        '
        Me.TxtInvoiceReceiptsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtInvoiceReceiptsCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtInvoiceReceiptsCount.Name = "TxtInvoiceReceiptsCount"
        Me.TxtInvoiceReceiptsCount.ReadOnly = True
        Me.TxtInvoiceReceiptsCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtInvoiceReceiptsCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblInvoiceReceiptsTotalCredit
        '
        Me.LblInvoiceReceiptsTotalCredit.AutoSize = True
        Me.LblInvoiceReceiptsTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInvoiceReceiptsTotalCredit.Location = New System.Drawing.Point(1063, 9)
        Me.LblInvoiceReceiptsTotalCredit.Name = "LblInvoiceReceiptsTotalCredit"
        Me.LblInvoiceReceiptsTotalCredit.Text = "Crédito"
        '
        'TxtInvoiceReceiptsTotalCredit
        '
        Me.TxtInvoiceReceiptsTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtInvoiceReceiptsTotalCredit.Location = New System.Drawing.Point(1110, 6)
        Me.TxtInvoiceReceiptsTotalCredit.Name = "TxtInvoiceReceiptsTotalCredit"
        Me.TxtInvoiceReceiptsTotalCredit.ReadOnly = True
        Me.TxtInvoiceReceiptsTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtInvoiceReceiptsTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Dim CsSaft19 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceReceiptLinesLineNumber
        '
        CsSaft19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceReceiptLinesLineNumber.DefaultCellStyle = CsSaft19
        Me.DgcInvoiceReceiptLinesLineNumber.HeaderText = "Linha"
        Me.DgcInvoiceReceiptLinesLineNumber.Name = "DgcInvoiceReceiptLinesLineNumber"
        Me.DgcInvoiceReceiptLinesLineNumber.ReadOnly = True
        Me.DgcInvoiceReceiptLinesLineNumber.Width = 40
        '
        'DgcInvoiceReceiptLinesProductCode
        '
        Me.DgcInvoiceReceiptLinesProductCode.HeaderText = "Produto"
        Me.DgcInvoiceReceiptLinesProductCode.Name = "DgcInvoiceReceiptLinesProductCode"
        Me.DgcInvoiceReceiptLinesProductCode.ReadOnly = True
        Me.DgcInvoiceReceiptLinesProductCode.Width = 100
        '
        'DgcInvoiceReceiptLinesDescription
        '
        Me.DgcInvoiceReceiptLinesDescription.HeaderText = "Descrição"
        Me.DgcInvoiceReceiptLinesDescription.Name = "DgcInvoiceReceiptLinesDescription"
        Me.DgcInvoiceReceiptLinesDescription.ReadOnly = True
        Me.DgcInvoiceReceiptLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft20 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceReceiptLinesQuantity
        '
        CsSaft20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceReceiptLinesQuantity.DefaultCellStyle = CsSaft20
        Me.DgcInvoiceReceiptLinesQuantity.HeaderText = "Quantidade"
        Me.DgcInvoiceReceiptLinesQuantity.Name = "DgcInvoiceReceiptLinesQuantity"
        Me.DgcInvoiceReceiptLinesQuantity.ReadOnly = True
        Me.DgcInvoiceReceiptLinesQuantity.Width = 75
        '
        'DgcInvoiceReceiptLinesUnitOfMeasure
        '
        Me.DgcInvoiceReceiptLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcInvoiceReceiptLinesUnitOfMeasure.Name = "DgcInvoiceReceiptLinesUnitOfMeasure"
        Me.DgcInvoiceReceiptLinesUnitOfMeasure.ReadOnly = True
        Me.DgcInvoiceReceiptLinesUnitOfMeasure.Width = 40
        Dim CsSaft21 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceReceiptLinesUnitPrice
        '
        CsSaft21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceReceiptLinesUnitPrice.DefaultCellStyle = CsSaft21
        Me.DgcInvoiceReceiptLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcInvoiceReceiptLinesUnitPrice.Name = "DgcInvoiceReceiptLinesUnitPrice"
        Me.DgcInvoiceReceiptLinesUnitPrice.ReadOnly = True
        Me.DgcInvoiceReceiptLinesUnitPrice.Width = 90
        Dim CsSaft22 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceReceiptLinesValue
        '
        CsSaft22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceReceiptLinesValue.DefaultCellStyle = CsSaft22
        Me.DgcInvoiceReceiptLinesValue.HeaderText = "Valor"
        Me.DgcInvoiceReceiptLinesValue.Name = "DgcInvoiceReceiptLinesValue"
        Me.DgcInvoiceReceiptLinesValue.ReadOnly = True
        Me.DgcInvoiceReceiptLinesValue.Width = 90
        Dim CsSaft23 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceReceiptLinesVAT
        '
        CsSaft23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceReceiptLinesVAT.DefaultCellStyle = CsSaft23
        Me.DgcInvoiceReceiptLinesVAT.HeaderText = "IVA"
        Me.DgcInvoiceReceiptLinesVAT.Name = "DgcInvoiceReceiptLinesVAT"
        Me.DgcInvoiceReceiptLinesVAT.ReadOnly = True
        Me.DgcInvoiceReceiptLinesVAT.Width = 50
        '
        'DgvInvoiceReceiptsLines
        '
        Me.DgvInvoiceReceiptsLines.AllowUserToAddRows = False
        Me.DgvInvoiceReceiptsLines.AllowUserToDeleteRows = False
        Me.DgvInvoiceReceiptsLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvInvoiceReceiptsLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcInvoiceReceiptLinesLineNumber, Me.DgcInvoiceReceiptLinesProductCode, Me.DgcInvoiceReceiptLinesDescription, Me.DgcInvoiceReceiptLinesQuantity, Me.DgcInvoiceReceiptLinesUnitOfMeasure, Me.DgcInvoiceReceiptLinesUnitPrice, Me.DgcInvoiceReceiptLinesValue, Me.DgcInvoiceReceiptLinesVAT})
        Me.DgvInvoiceReceiptsLines.Name = "DgvInvoiceReceiptsLines"
        Me.DgvInvoiceReceiptsLines.ReadOnly = True
        Me.DgvInvoiceReceiptsLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvInvoiceReceiptsLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvInvoiceReceiptsLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvInvoiceReceiptsLines.Size = New System.Drawing.Size(1202, 211)
        '
        'DgcInvoiceReceiptsCode
        '
        Me.DgcInvoiceReceiptsCode.HeaderText = "Documento"
        Me.DgcInvoiceReceiptsCode.Name = "DgcInvoiceReceiptsCode"
        Me.DgcInvoiceReceiptsCode.ReadOnly = True
        Me.DgcInvoiceReceiptsCode.Width = 110
        '
        'DgcInvoiceReceiptsInvoiceStatus
        '
        Me.DgcInvoiceReceiptsInvoiceStatus.HeaderText = "Estado"
        Me.DgcInvoiceReceiptsInvoiceStatus.Name = "DgcInvoiceReceiptsInvoiceStatus"
        Me.DgcInvoiceReceiptsInvoiceStatus.ReadOnly = True
        Me.DgcInvoiceReceiptsInvoiceStatus.Width = 50
        '
        'DgcInvoiceReceiptsInvoiceDate
        '
        Me.DgcInvoiceReceiptsInvoiceDate.HeaderText = "Data"
        Me.DgcInvoiceReceiptsInvoiceDate.Name = "DgcInvoiceReceiptsInvoiceDate"
        Me.DgcInvoiceReceiptsInvoiceDate.ReadOnly = True
        Me.DgcInvoiceReceiptsInvoiceDate.Width = 80
        Dim CsSaft24 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceReceiptsCustomerId
        '
        CsSaft24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceReceiptsCustomerId.DefaultCellStyle = CsSaft24
        Me.DgcInvoiceReceiptsCustomerId.HeaderText = "Cliente"
        Me.DgcInvoiceReceiptsCustomerId.Name = "DgcInvoiceReceiptsCustomerId"
        Me.DgcInvoiceReceiptsCustomerId.ReadOnly = True
        Me.DgcInvoiceReceiptsCustomerId.Width = 70
        '
        'DgcInvoiceReceiptsCustomerName
        '
        Me.DgcInvoiceReceiptsCustomerName.HeaderText = "Nome"
        Me.DgcInvoiceReceiptsCustomerName.Name = "DgcInvoiceReceiptsCustomerName"
        Me.DgcInvoiceReceiptsCustomerName.ReadOnly = True
        Me.DgcInvoiceReceiptsCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft25 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceReceiptsTaxPayable
        '
        CsSaft25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceReceiptsTaxPayable.DefaultCellStyle = CsSaft25
        Me.DgcInvoiceReceiptsTaxPayable.HeaderText = "Imposto"
        Me.DgcInvoiceReceiptsTaxPayable.Name = "DgcInvoiceReceiptsTaxPayable"
        Me.DgcInvoiceReceiptsTaxPayable.ReadOnly = True
        Me.DgcInvoiceReceiptsTaxPayable.Width = 90
        Dim CsSaft26 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceReceiptsNetTotal
        '
        CsSaft26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceReceiptsNetTotal.DefaultCellStyle = CsSaft26
        Me.DgcInvoiceReceiptsNetTotal.HeaderText = "Total Líquido"
        Me.DgcInvoiceReceiptsNetTotal.Name = "DgcInvoiceReceiptsNetTotal"
        Me.DgcInvoiceReceiptsNetTotal.ReadOnly = True
        Me.DgcInvoiceReceiptsNetTotal.Width = 90
        Dim CsSaft27 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcInvoiceReceiptsGrossTotal
        '
        CsSaft27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcInvoiceReceiptsGrossTotal.DefaultCellStyle = CsSaft27
        Me.DgcInvoiceReceiptsGrossTotal.HeaderText = "Total"
        Me.DgcInvoiceReceiptsGrossTotal.Name = "DgcInvoiceReceiptsGrossTotal"
        Me.DgcInvoiceReceiptsGrossTotal.ReadOnly = True
        Me.DgcInvoiceReceiptsGrossTotal.Width = 90
        '
        'DgvInvoiceReceipts
        '
        Me.DgvInvoiceReceipts.AllowUserToAddRows = False
        Me.DgvInvoiceReceipts.AllowUserToDeleteRows = False
        Me.DgvInvoiceReceipts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvInvoiceReceipts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcInvoiceReceiptsCode, Me.DgcInvoiceReceiptsInvoiceStatus, Me.DgcInvoiceReceiptsInvoiceDate, Me.DgcInvoiceReceiptsCustomerId, Me.DgcInvoiceReceiptsCustomerName, Me.DgcInvoiceReceiptsTaxPayable, Me.DgcInvoiceReceiptsNetTotal, Me.DgcInvoiceReceiptsGrossTotal})
        Me.DgvInvoiceReceipts.Name = "DgvInvoiceReceipts"
        Me.DgvInvoiceReceipts.ReadOnly = True
        Me.DgvInvoiceReceipts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvInvoiceReceipts.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvInvoiceReceipts.Location = New System.Drawing.Point(8, 33)
        Me.DgvInvoiceReceipts.Size = New System.Drawing.Size(1202, 291)
        '
        'TbpInvoiceReceipts
        '
        Me.TbpInvoiceReceipts.Controls.Add(Me.LblInvoiceReceipts)
        Me.TbpInvoiceReceipts.Controls.Add(Me.LblInvoiceReceiptsCount)
        Me.TbpInvoiceReceipts.Controls.Add(Me.TxtInvoiceReceiptsCount)
        Me.TbpInvoiceReceipts.Controls.Add(Me.LblInvoiceReceiptsTotalCredit)
        Me.TbpInvoiceReceipts.Controls.Add(Me.TxtInvoiceReceiptsTotalCredit)
        Me.TbpInvoiceReceipts.Controls.Add(Me.DgvInvoiceReceiptsLines)
        Me.TbpInvoiceReceipts.Controls.Add(Me.DgvInvoiceReceipts)
        Me.TbpInvoiceReceipts.Location = New System.Drawing.Point(4, 22)
        Me.TbpInvoiceReceipts.Name = "TbpInvoiceReceipts"
        Me.TbpInvoiceReceipts.Size = New System.Drawing.Size(1213, 544)
        Me.TbpInvoiceReceipts.Text = "FR. Faturas-Recibo"
        Me.TbpInvoiceReceipts.UseVisualStyleBackColor = True
        '
        'LblDownPaymentInvoices
        '
        Me.LblDownPaymentInvoices.AutoSize = True
        Me.LblDownPaymentInvoices.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDownPaymentInvoices.Location = New System.Drawing.Point(5, 6)
        Me.LblDownPaymentInvoices.Name = "LblDownPaymentInvoices"
        Me.LblDownPaymentInvoices.Text = "FA. Faturas de Adiantamento"
        '
        'LblDownPaymentInvoicesCount
        '
        Me.LblDownPaymentInvoicesCount.AutoSize = True
        Me.LblDownPaymentInvoicesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDownPaymentInvoicesCount.Location = New System.Drawing.Point(838, 9)
        Me.LblDownPaymentInvoicesCount.Name = "LblDownPaymentInvoicesCount"
        Me.LblDownPaymentInvoicesCount.Text = "#"
        '
        'TxtDownPaymentInvoicesCount
        '
        Me.TxtDownPaymentInvoicesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDownPaymentInvoicesCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtDownPaymentInvoicesCount.Name = "TxtDownPaymentInvoicesCount"
        Me.TxtDownPaymentInvoicesCount.ReadOnly = True
        Me.TxtDownPaymentInvoicesCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtDownPaymentInvoicesCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblDownPaymentInvoicesTotalCredit
        '
        Me.LblDownPaymentInvoicesTotalCredit.AutoSize = True
        Me.LblDownPaymentInvoicesTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDownPaymentInvoicesTotalCredit.Location = New System.Drawing.Point(1063, 9)
        Me.LblDownPaymentInvoicesTotalCredit.Name = "LblDownPaymentInvoicesTotalCredit"
        Me.LblDownPaymentInvoicesTotalCredit.Text = "Crédito"
        '
        'TxtDownPaymentInvoicesTotalCredit
        '
        Me.TxtDownPaymentInvoicesTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDownPaymentInvoicesTotalCredit.Location = New System.Drawing.Point(1110, 6)
        Me.TxtDownPaymentInvoicesTotalCredit.Name = "TxtDownPaymentInvoicesTotalCredit"
        Me.TxtDownPaymentInvoicesTotalCredit.ReadOnly = True
        Me.TxtDownPaymentInvoicesTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtDownPaymentInvoicesTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DgcDownPaymentInvoiceLinesProductCode
        '
        Me.DgcDownPaymentInvoiceLinesProductCode.HeaderText = "Produto"
        Me.DgcDownPaymentInvoiceLinesProductCode.Name = "DgcDownPaymentInvoiceLinesProductCode"
        Me.DgcDownPaymentInvoiceLinesProductCode.ReadOnly = True
        Me.DgcDownPaymentInvoiceLinesProductCode.Width = 100
        '
        'DgcDownPaymentInvoiceLinesDescription
        '
        Me.DgcDownPaymentInvoiceLinesDescription.HeaderText = "Descrição"
        Me.DgcDownPaymentInvoiceLinesDescription.Name = "DgcDownPaymentInvoiceLinesDescription"
        Me.DgcDownPaymentInvoiceLinesDescription.ReadOnly = True
        Me.DgcDownPaymentInvoiceLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft28 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDownPaymentInvoiceLinesQuantity
        '
        CsSaft28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentInvoiceLinesQuantity.DefaultCellStyle = CsSaft28
        Me.DgcDownPaymentInvoiceLinesQuantity.HeaderText = "Quantidade"
        Me.DgcDownPaymentInvoiceLinesQuantity.Name = "DgcDownPaymentInvoiceLinesQuantity"
        Me.DgcDownPaymentInvoiceLinesQuantity.ReadOnly = True
        Me.DgcDownPaymentInvoiceLinesQuantity.Width = 75
        '
        'DgcDownPaymentInvoiceLinesUnitOfMeasure
        '
        Me.DgcDownPaymentInvoiceLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcDownPaymentInvoiceLinesUnitOfMeasure.Name = "DgcDownPaymentInvoiceLinesUnitOfMeasure"
        Me.DgcDownPaymentInvoiceLinesUnitOfMeasure.ReadOnly = True
        Me.DgcDownPaymentInvoiceLinesUnitOfMeasure.Width = 40
        Dim CsSaft29 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDownPaymentInvoiceLinesUnitPrice
        '
        CsSaft29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentInvoiceLinesUnitPrice.DefaultCellStyle = CsSaft29
        Me.DgcDownPaymentInvoiceLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcDownPaymentInvoiceLinesUnitPrice.Name = "DgcDownPaymentInvoiceLinesUnitPrice"
        Me.DgcDownPaymentInvoiceLinesUnitPrice.ReadOnly = True
        Me.DgcDownPaymentInvoiceLinesUnitPrice.Width = 90
        Dim CsSaft30 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDownPaymentInvoiceLinesValue
        '
        CsSaft30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentInvoiceLinesValue.DefaultCellStyle = CsSaft30
        Me.DgcDownPaymentInvoiceLinesValue.HeaderText = "Valor"
        Me.DgcDownPaymentInvoiceLinesValue.Name = "DgcDownPaymentInvoiceLinesValue"
        Me.DgcDownPaymentInvoiceLinesValue.ReadOnly = True
        Me.DgcDownPaymentInvoiceLinesValue.Width = 90
        Dim CsSaft31 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDownPaymentInvoiceLinesVAT
        '
        CsSaft31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentInvoiceLinesVAT.DefaultCellStyle = CsSaft31
        Me.DgcDownPaymentInvoiceLinesVAT.HeaderText = "IVA"
        Me.DgcDownPaymentInvoiceLinesVAT.Name = "DgcDownPaymentInvoiceLinesVAT"
        Me.DgcDownPaymentInvoiceLinesVAT.ReadOnly = True
        Me.DgcDownPaymentInvoiceLinesVAT.Width = 50
        '
        'DgvDownPaymentInvoicesLines
        '
        Me.DgvDownPaymentInvoicesLines.AllowUserToAddRows = False
        Me.DgvDownPaymentInvoicesLines.AllowUserToDeleteRows = False
        Me.DgvDownPaymentInvoicesLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDownPaymentInvoicesLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcDownPaymentInvoiceLinesProductCode, Me.DgcDownPaymentInvoiceLinesDescription, Me.DgcDownPaymentInvoiceLinesQuantity, Me.DgcDownPaymentInvoiceLinesUnitOfMeasure, Me.DgcDownPaymentInvoiceLinesUnitPrice, Me.DgcDownPaymentInvoiceLinesValue, Me.DgcDownPaymentInvoiceLinesVAT})
        Me.DgvDownPaymentInvoicesLines.Name = "DgvDownPaymentInvoicesLines"
        Me.DgvDownPaymentInvoicesLines.ReadOnly = True
        Me.DgvDownPaymentInvoicesLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDownPaymentInvoicesLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvDownPaymentInvoicesLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvDownPaymentInvoicesLines.Size = New System.Drawing.Size(1202, 211)
        '
        'TbpDownPaymentInvoices
        '
        Me.TbpDownPaymentInvoices.Controls.Add(Me.LblDownPaymentInvoices)
        Me.TbpDownPaymentInvoices.Controls.Add(Me.LblDownPaymentInvoicesCount)
        Me.TbpDownPaymentInvoices.Controls.Add(Me.TxtDownPaymentInvoicesCount)
        Me.TbpDownPaymentInvoices.Controls.Add(Me.LblDownPaymentInvoicesTotalCredit)
        Me.TbpDownPaymentInvoices.Controls.Add(Me.TxtDownPaymentInvoicesTotalCredit)
        Me.TbpDownPaymentInvoices.Controls.Add(Me.DgvDownPaymentInvoicesLines)
        Me.TbpDownPaymentInvoices.Controls.Add(Me.DgvDownPaymentInvoices)
        Me.TbpDownPaymentInvoices.Location = New System.Drawing.Point(4, 22)
        Me.TbpDownPaymentInvoices.Name = "TbpDownPaymentInvoices"
        Me.TbpDownPaymentInvoices.Size = New System.Drawing.Size(1213, 544)
        Me.TbpDownPaymentInvoices.Text = "FA. Faturas de Adiantamento"
        Me.TbpDownPaymentInvoices.UseVisualStyleBackColor = True
        Dim CsSaft32 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDownPaymentInvoiceLineLinesNumber
        '
        CsSaft32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentInvoiceLineLinesNumber.DefaultCellStyle = CsSaft32
        Me.DgcDownPaymentInvoiceLineLinesNumber.HeaderText = "Linha"
        Me.DgcDownPaymentInvoiceLineLinesNumber.Name = "DgcDownPaymentInvoiceLineLinesNumber"
        Me.DgcDownPaymentInvoiceLineLinesNumber.ReadOnly = True
        Me.DgcDownPaymentInvoiceLineLinesNumber.Width = 40
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        ' The rest of DgvDownPaymentCreditNotes, which part 4 begins.
        Me.DgvDownPaymentCreditNotes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDownPaymentCreditNotes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcDownPaymentCreditNotesCode, Me.DgcDownPaymentCreditNotesInvoiceStatus, Me.DgcDownPaymentCreditNotesInvoiceDate, Me.DgcDownPaymentCreditNotesCustomerId, Me.DgcDownPaymentCreditNotesCustomerName, Me.DgcDownPaymentCreditNotesTaxPayable, Me.DgcDownPaymentCreditNotesNetTotal, Me.DgcDownPaymentCreditNotesGrossTotal})
        Me.DgvDownPaymentCreditNotes.Location = New System.Drawing.Point(8, 33)
        Me.DgvDownPaymentCreditNotes.Name = "DgvDownPaymentCreditNotes"
        Me.DgvDownPaymentCreditNotes.ReadOnly = True
        Me.DgvDownPaymentCreditNotes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDownPaymentCreditNotes.Size = New System.Drawing.Size(1202, 291)
        Me.DgvDownPaymentCreditNotes.TabIndex = 3
        '
        'DgcDownPaymentCreditNotesCode
        '
        Me.DgcDownPaymentCreditNotesCode.HeaderText = "Documento"
        Me.DgcDownPaymentCreditNotesCode.Name = "DgcDownPaymentCreditNotesCode"
        Me.DgcDownPaymentCreditNotesCode.ReadOnly = True
        Me.DgcDownPaymentCreditNotesCode.Width = 110
        '
        'DgcDownPaymentCreditNotesInvoiceStatus
        '
        Me.DgcDownPaymentCreditNotesInvoiceStatus.HeaderText = "Estado"
        Me.DgcDownPaymentCreditNotesInvoiceStatus.Name = "DgcDownPaymentCreditNotesInvoiceStatus"
        Me.DgcDownPaymentCreditNotesInvoiceStatus.ReadOnly = True
        Me.DgcDownPaymentCreditNotesInvoiceStatus.Width = 50
        '
        'DgcDownPaymentCreditNotesInvoiceDate
        '
        Me.DgcDownPaymentCreditNotesInvoiceDate.HeaderText = "Data"
        Me.DgcDownPaymentCreditNotesInvoiceDate.Name = "DgcDownPaymentCreditNotesInvoiceDate"
        Me.DgcDownPaymentCreditNotesInvoiceDate.ReadOnly = True
        Me.DgcDownPaymentCreditNotesInvoiceDate.Width = 80
        Dim CsSaft33 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDownPaymentCreditNotesCustomerId
        '
        CsSaft33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentCreditNotesCustomerId.DefaultCellStyle = CsSaft33
        Me.DgcDownPaymentCreditNotesCustomerId.HeaderText = "Cliente"
        Me.DgcDownPaymentCreditNotesCustomerId.Name = "DgcDownPaymentCreditNotesCustomerId"
        Me.DgcDownPaymentCreditNotesCustomerId.ReadOnly = True
        Me.DgcDownPaymentCreditNotesCustomerId.Width = 70
        '
        'DgcDownPaymentCreditNotesCustomerName
        '
        Me.DgcDownPaymentCreditNotesCustomerName.HeaderText = "Nome"
        Me.DgcDownPaymentCreditNotesCustomerName.Name = "DgcDownPaymentCreditNotesCustomerName"
        Me.DgcDownPaymentCreditNotesCustomerName.ReadOnly = True
        Me.DgcDownPaymentCreditNotesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft34 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDownPaymentCreditNotesTaxPayable
        '
        CsSaft34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentCreditNotesTaxPayable.DefaultCellStyle = CsSaft34
        Me.DgcDownPaymentCreditNotesTaxPayable.HeaderText = "Imposto"
        Me.DgcDownPaymentCreditNotesTaxPayable.Name = "DgcDownPaymentCreditNotesTaxPayable"
        Me.DgcDownPaymentCreditNotesTaxPayable.ReadOnly = True
        Me.DgcDownPaymentCreditNotesTaxPayable.Width = 90
        Dim CsSaft35 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDownPaymentCreditNotesNetTotal
        '
        CsSaft35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentCreditNotesNetTotal.DefaultCellStyle = CsSaft35
        Me.DgcDownPaymentCreditNotesNetTotal.HeaderText = "Total Líquido"
        Me.DgcDownPaymentCreditNotesNetTotal.Name = "DgcDownPaymentCreditNotesNetTotal"
        Me.DgcDownPaymentCreditNotesNetTotal.ReadOnly = True
        Me.DgcDownPaymentCreditNotesNetTotal.Width = 90
        Dim CsSaft36 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDownPaymentCreditNotesGrossTotal
        '
        CsSaft36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentCreditNotesGrossTotal.DefaultCellStyle = CsSaft36
        Me.DgcDownPaymentCreditNotesGrossTotal.HeaderText = "Total"
        Me.DgcDownPaymentCreditNotesGrossTotal.Name = "DgcDownPaymentCreditNotesGrossTotal"
        Me.DgcDownPaymentCreditNotesGrossTotal.ReadOnly = True
        Me.DgcDownPaymentCreditNotesGrossTotal.Width = 90
        '
        'LblDeliveryNotes
        '
        Me.LblDeliveryNotes.AutoSize = True
        Me.LblDeliveryNotes.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDeliveryNotes.Location = New System.Drawing.Point(5, 6)
        Me.LblDeliveryNotes.Name = "LblDeliveryNotes"
        Me.LblDeliveryNotes.Text = "GR. Guias de Remessa"
        '
        'LblDeliveryNotesCount
        '
        Me.LblDeliveryNotesCount.AutoSize = True
        Me.LblDeliveryNotesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDeliveryNotesCount.Location = New System.Drawing.Point(838, 9)
        Me.LblDeliveryNotesCount.Name = "LblDeliveryNotesCount"
        Me.LblDeliveryNotesCount.Text = "#"
        '
        'TxtDeliveryNotesCount
        '
        Me.TxtDeliveryNotesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDeliveryNotesCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtDeliveryNotesCount.Name = "TxtDeliveryNotesCount"
        Me.TxtDeliveryNotesCount.ReadOnly = True
        Me.TxtDeliveryNotesCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtDeliveryNotesCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Dim CsSaft37 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDeliveryNoteLinesLineNumber
        '
        CsSaft37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDeliveryNoteLinesLineNumber.DefaultCellStyle = CsSaft37
        Me.DgcDeliveryNoteLinesLineNumber.HeaderText = "Linha"
        Me.DgcDeliveryNoteLinesLineNumber.Name = "DgcDeliveryNoteLinesLineNumber"
        Me.DgcDeliveryNoteLinesLineNumber.ReadOnly = True
        Me.DgcDeliveryNoteLinesLineNumber.Width = 40
        '
        'DgcDeliveryNoteLinesProductCode
        '
        Me.DgcDeliveryNoteLinesProductCode.HeaderText = "Produto"
        Me.DgcDeliveryNoteLinesProductCode.Name = "DgcDeliveryNoteLinesProductCode"
        Me.DgcDeliveryNoteLinesProductCode.ReadOnly = True
        Me.DgcDeliveryNoteLinesProductCode.Width = 100
        '
        'DgcDeliveryNoteLinesDescription
        '
        Me.DgcDeliveryNoteLinesDescription.HeaderText = "Descrição"
        Me.DgcDeliveryNoteLinesDescription.Name = "DgcDeliveryNoteLinesDescription"
        Me.DgcDeliveryNoteLinesDescription.ReadOnly = True
        Me.DgcDeliveryNoteLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft38 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDeliveryNoteLinesQuantity
        '
        CsSaft38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDeliveryNoteLinesQuantity.DefaultCellStyle = CsSaft38
        Me.DgcDeliveryNoteLinesQuantity.HeaderText = "Quantidade"
        Me.DgcDeliveryNoteLinesQuantity.Name = "DgcDeliveryNoteLinesQuantity"
        Me.DgcDeliveryNoteLinesQuantity.ReadOnly = True
        Me.DgcDeliveryNoteLinesQuantity.Width = 75
        '
        'DgcDeliveryNoteLinesUnitOfMeasure
        '
        Me.DgcDeliveryNoteLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcDeliveryNoteLinesUnitOfMeasure.Name = "DgcDeliveryNoteLinesUnitOfMeasure"
        Me.DgcDeliveryNoteLinesUnitOfMeasure.ReadOnly = True
        Me.DgcDeliveryNoteLinesUnitOfMeasure.Width = 40
        Dim CsSaft39 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDeliveryNoteLinesUnitPrice
        '
        CsSaft39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDeliveryNoteLinesUnitPrice.DefaultCellStyle = CsSaft39
        Me.DgcDeliveryNoteLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcDeliveryNoteLinesUnitPrice.Name = "DgcDeliveryNoteLinesUnitPrice"
        Me.DgcDeliveryNoteLinesUnitPrice.ReadOnly = True
        Me.DgcDeliveryNoteLinesUnitPrice.Width = 90
        Dim CsSaft40 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDeliveryNoteLinesValue
        '
        CsSaft40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDeliveryNoteLinesValue.DefaultCellStyle = CsSaft40
        Me.DgcDeliveryNoteLinesValue.HeaderText = "Valor"
        Me.DgcDeliveryNoteLinesValue.Name = "DgcDeliveryNoteLinesValue"
        Me.DgcDeliveryNoteLinesValue.ReadOnly = True
        Me.DgcDeliveryNoteLinesValue.Width = 90
        Dim CsSaft41 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDeliveryNoteLinesVAT
        '
        CsSaft41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDeliveryNoteLinesVAT.DefaultCellStyle = CsSaft41
        Me.DgcDeliveryNoteLinesVAT.HeaderText = "IVA"
        Me.DgcDeliveryNoteLinesVAT.Name = "DgcDeliveryNoteLinesVAT"
        Me.DgcDeliveryNoteLinesVAT.ReadOnly = True
        Me.DgcDeliveryNoteLinesVAT.Width = 50
        '
        'DgvDeliveryNotesLines
        '
        Me.DgvDeliveryNotesLines.AllowUserToAddRows = False
        Me.DgvDeliveryNotesLines.AllowUserToDeleteRows = False
        Me.DgvDeliveryNotesLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDeliveryNotesLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcDeliveryNoteLinesLineNumber, Me.DgcDeliveryNoteLinesProductCode, Me.DgcDeliveryNoteLinesDescription, Me.DgcDeliveryNoteLinesQuantity, Me.DgcDeliveryNoteLinesUnitOfMeasure, Me.DgcDeliveryNoteLinesUnitPrice, Me.DgcDeliveryNoteLinesValue, Me.DgcDeliveryNoteLinesVAT})
        Me.DgvDeliveryNotesLines.Name = "DgvDeliveryNotesLines"
        Me.DgvDeliveryNotesLines.ReadOnly = True
        Me.DgvDeliveryNotesLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDeliveryNotesLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvDeliveryNotesLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvDeliveryNotesLines.Size = New System.Drawing.Size(1202, 211)
        '
        'DgcDeliveryNotesCode
        '
        Me.DgcDeliveryNotesCode.HeaderText = "Documento"
        Me.DgcDeliveryNotesCode.Name = "DgcDeliveryNotesCode"
        Me.DgcDeliveryNotesCode.ReadOnly = True
        Me.DgcDeliveryNotesCode.Width = 110
        '
        'DgcDeliveryNotesMovementStatus
        '
        Me.DgcDeliveryNotesMovementStatus.HeaderText = "Estado"
        Me.DgcDeliveryNotesMovementStatus.Name = "DgcDeliveryNotesMovementStatus"
        Me.DgcDeliveryNotesMovementStatus.ReadOnly = True
        Me.DgcDeliveryNotesMovementStatus.Width = 50
        '
        'DgcDeliveryNotesInvoiceDate
        '
        Me.DgcDeliveryNotesInvoiceDate.HeaderText = "Data"
        Me.DgcDeliveryNotesInvoiceDate.Name = "DgcDeliveryNotesInvoiceDate"
        Me.DgcDeliveryNotesInvoiceDate.ReadOnly = True
        Me.DgcDeliveryNotesInvoiceDate.Width = 80
        Dim CsSaft42 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDeliveryNotesCustomerId
        '
        CsSaft42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDeliveryNotesCustomerId.DefaultCellStyle = CsSaft42
        Me.DgcDeliveryNotesCustomerId.HeaderText = "Cliente"
        Me.DgcDeliveryNotesCustomerId.Name = "DgcDeliveryNotesCustomerId"
        Me.DgcDeliveryNotesCustomerId.ReadOnly = True
        Me.DgcDeliveryNotesCustomerId.Width = 70
        '
        'DgcDeliveryNotesCustomerName
        '
        Me.DgcDeliveryNotesCustomerName.HeaderText = "Nome"
        Me.DgcDeliveryNotesCustomerName.Name = "DgcDeliveryNotesCustomerName"
        Me.DgcDeliveryNotesCustomerName.ReadOnly = True
        Me.DgcDeliveryNotesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft43 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDeliveryNotesTaxPayable
        '
        CsSaft43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDeliveryNotesTaxPayable.DefaultCellStyle = CsSaft43
        Me.DgcDeliveryNotesTaxPayable.HeaderText = "Imposto"
        Me.DgcDeliveryNotesTaxPayable.Name = "DgcDeliveryNotesTaxPayable"
        Me.DgcDeliveryNotesTaxPayable.ReadOnly = True
        Me.DgcDeliveryNotesTaxPayable.Width = 90
        Dim CsSaft44 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDeliveryNotesNetTotal
        '
        CsSaft44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDeliveryNotesNetTotal.DefaultCellStyle = CsSaft44
        Me.DgcDeliveryNotesNetTotal.HeaderText = "Total Líquido"
        Me.DgcDeliveryNotesNetTotal.Name = "DgcDeliveryNotesNetTotal"
        Me.DgcDeliveryNotesNetTotal.ReadOnly = True
        Me.DgcDeliveryNotesNetTotal.Width = 90
        Dim CsSaft45 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcDeliveryNotesGrossTotal
        '
        CsSaft45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDeliveryNotesGrossTotal.DefaultCellStyle = CsSaft45
        Me.DgcDeliveryNotesGrossTotal.HeaderText = "Total"
        Me.DgcDeliveryNotesGrossTotal.Name = "DgcDeliveryNotesGrossTotal"
        Me.DgcDeliveryNotesGrossTotal.ReadOnly = True
        Me.DgcDeliveryNotesGrossTotal.Width = 90
        '
        'DgvDeliveryNotes
        '
        Me.DgvDeliveryNotes.AllowUserToAddRows = False
        Me.DgvDeliveryNotes.AllowUserToDeleteRows = False
        Me.DgvDeliveryNotes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDeliveryNotes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcDeliveryNotesCode, Me.DgcDeliveryNotesMovementStatus, Me.DgcDeliveryNotesInvoiceDate, Me.DgcDeliveryNotesCustomerId, Me.DgcDeliveryNotesCustomerName, Me.DgcDeliveryNotesTaxPayable, Me.DgcDeliveryNotesNetTotal, Me.DgcDeliveryNotesGrossTotal})
        Me.DgvDeliveryNotes.Name = "DgvDeliveryNotes"
        Me.DgvDeliveryNotes.ReadOnly = True
        Me.DgvDeliveryNotes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDeliveryNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvDeliveryNotes.Location = New System.Drawing.Point(8, 33)
        Me.DgvDeliveryNotes.Size = New System.Drawing.Size(1202, 291)
        '
        'TbpDeliveryNotes
        '
        Me.TbpDeliveryNotes.Controls.Add(Me.LblDeliveryNotes)
        Me.TbpDeliveryNotes.Controls.Add(Me.LblDeliveryNotesCount)
        Me.TbpDeliveryNotes.Controls.Add(Me.TxtDeliveryNotesCount)
        Me.TbpDeliveryNotes.Controls.Add(Me.DgvDeliveryNotesLines)
        Me.TbpDeliveryNotes.Controls.Add(Me.DgvDeliveryNotes)
        Me.TbpDeliveryNotes.Location = New System.Drawing.Point(4, 22)
        Me.TbpDeliveryNotes.Name = "TbpDeliveryNotes"
        Me.TbpDeliveryNotes.Size = New System.Drawing.Size(1213, 544)
        Me.TbpDeliveryNotes.Text = "GR. Guias de Remessa"
        Me.TbpDeliveryNotes.UseVisualStyleBackColor = True
        '
        'LblTransportGuides
        '
        Me.LblTransportGuides.AutoSize = True
        Me.LblTransportGuides.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTransportGuides.Location = New System.Drawing.Point(5, 6)
        Me.LblTransportGuides.Name = "LblTransportGuides"
        Me.LblTransportGuides.Text = "GT. Guias de Transporte"
        '
        'LblTransportGuidesCount
        '
        Me.LblTransportGuidesCount.AutoSize = True
        Me.LblTransportGuidesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTransportGuidesCount.Location = New System.Drawing.Point(838, 9)
        Me.LblTransportGuidesCount.Name = "LblTransportGuidesCount"
        Me.LblTransportGuidesCount.Text = "#"
        '
        'TxtTransportGuidesCount
        '
        Me.TxtTransportGuidesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTransportGuidesCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtTransportGuidesCount.Name = "TxtTransportGuidesCount"
        Me.TxtTransportGuidesCount.ReadOnly = True
        Me.TxtTransportGuidesCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtTransportGuidesCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Dim CsSaft46 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcTransportGuideLinesLineNumber
        '
        CsSaft46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTransportGuideLinesLineNumber.DefaultCellStyle = CsSaft46
        Me.DgcTransportGuideLinesLineNumber.HeaderText = "Linha"
        Me.DgcTransportGuideLinesLineNumber.Name = "DgcTransportGuideLinesLineNumber"
        Me.DgcTransportGuideLinesLineNumber.ReadOnly = True
        Me.DgcTransportGuideLinesLineNumber.Width = 40
        '
        'DgcTransportGuideLinesProductCode
        '
        Me.DgcTransportGuideLinesProductCode.HeaderText = "Produto"
        Me.DgcTransportGuideLinesProductCode.Name = "DgcTransportGuideLinesProductCode"
        Me.DgcTransportGuideLinesProductCode.ReadOnly = True
        Me.DgcTransportGuideLinesProductCode.Width = 100
        '
        'DgcTransportGuideLinesDescription
        '
        Me.DgcTransportGuideLinesDescription.HeaderText = "Descrição"
        Me.DgcTransportGuideLinesDescription.Name = "DgcTransportGuideLinesDescription"
        Me.DgcTransportGuideLinesDescription.ReadOnly = True
        Me.DgcTransportGuideLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft47 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcTransportGuideLinesQuantity
        '
        CsSaft47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTransportGuideLinesQuantity.DefaultCellStyle = CsSaft47
        Me.DgcTransportGuideLinesQuantity.HeaderText = "Quantidade"
        Me.DgcTransportGuideLinesQuantity.Name = "DgcTransportGuideLinesQuantity"
        Me.DgcTransportGuideLinesQuantity.ReadOnly = True
        Me.DgcTransportGuideLinesQuantity.Width = 75
        '
        'DgcTransportGuideLinesUnitOfMeasure
        '
        Me.DgcTransportGuideLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcTransportGuideLinesUnitOfMeasure.Name = "DgcTransportGuideLinesUnitOfMeasure"
        Me.DgcTransportGuideLinesUnitOfMeasure.ReadOnly = True
        Me.DgcTransportGuideLinesUnitOfMeasure.Width = 40
        Dim CsSaft48 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcTransportGuideLinesUnitPrice
        '
        CsSaft48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTransportGuideLinesUnitPrice.DefaultCellStyle = CsSaft48
        Me.DgcTransportGuideLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcTransportGuideLinesUnitPrice.Name = "DgcTransportGuideLinesUnitPrice"
        Me.DgcTransportGuideLinesUnitPrice.ReadOnly = True
        Me.DgcTransportGuideLinesUnitPrice.Width = 90
        Dim CsSaft49 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcTransportGuideLinesValue
        '
        CsSaft49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTransportGuideLinesValue.DefaultCellStyle = CsSaft49
        Me.DgcTransportGuideLinesValue.HeaderText = "Valor"
        Me.DgcTransportGuideLinesValue.Name = "DgcTransportGuideLinesValue"
        Me.DgcTransportGuideLinesValue.ReadOnly = True
        Me.DgcTransportGuideLinesValue.Width = 90
        Dim CsSaft50 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcTransportGuideLinesVAT
        '
        CsSaft50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTransportGuideLinesVAT.DefaultCellStyle = CsSaft50
        Me.DgcTransportGuideLinesVAT.HeaderText = "IVA"
        Me.DgcTransportGuideLinesVAT.Name = "DgcTransportGuideLinesVAT"
        Me.DgcTransportGuideLinesVAT.ReadOnly = True
        Me.DgcTransportGuideLinesVAT.Width = 50
        '
        'DgvTransportGuidesLines
        '
        Me.DgvTransportGuidesLines.AllowUserToAddRows = False
        Me.DgvTransportGuidesLines.AllowUserToDeleteRows = False
        Me.DgvTransportGuidesLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvTransportGuidesLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcTransportGuideLinesLineNumber, Me.DgcTransportGuideLinesProductCode, Me.DgcTransportGuideLinesDescription, Me.DgcTransportGuideLinesQuantity, Me.DgcTransportGuideLinesUnitOfMeasure, Me.DgcTransportGuideLinesUnitPrice, Me.DgcTransportGuideLinesValue, Me.DgcTransportGuideLinesVAT})
        Me.DgvTransportGuidesLines.Name = "DgvTransportGuidesLines"
        Me.DgvTransportGuidesLines.ReadOnly = True
        Me.DgvTransportGuidesLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvTransportGuidesLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvTransportGuidesLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvTransportGuidesLines.Size = New System.Drawing.Size(1202, 211)
        '
        'DgcTransportGuidesCode
        '
        Me.DgcTransportGuidesCode.HeaderText = "Documento"
        Me.DgcTransportGuidesCode.Name = "DgcTransportGuidesCode"
        Me.DgcTransportGuidesCode.ReadOnly = True
        Me.DgcTransportGuidesCode.Width = 110
        '
        'DgcTransportGuidesMovementStatus
        '
        Me.DgcTransportGuidesMovementStatus.HeaderText = "Estado"
        Me.DgcTransportGuidesMovementStatus.Name = "DgcTransportGuidesMovementStatus"
        Me.DgcTransportGuidesMovementStatus.ReadOnly = True
        Me.DgcTransportGuidesMovementStatus.Width = 50
        '
        'DgcTransportGuidesInvoiceDate
        '
        Me.DgcTransportGuidesInvoiceDate.HeaderText = "Data"
        Me.DgcTransportGuidesInvoiceDate.Name = "DgcTransportGuidesInvoiceDate"
        Me.DgcTransportGuidesInvoiceDate.ReadOnly = True
        Me.DgcTransportGuidesInvoiceDate.Width = 80
        Dim CsSaft51 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcTransportGuidesCustomerId
        '
        CsSaft51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTransportGuidesCustomerId.DefaultCellStyle = CsSaft51
        Me.DgcTransportGuidesCustomerId.HeaderText = "Cliente"
        Me.DgcTransportGuidesCustomerId.Name = "DgcTransportGuidesCustomerId"
        Me.DgcTransportGuidesCustomerId.ReadOnly = True
        Me.DgcTransportGuidesCustomerId.Width = 70
        '
        'DgcTransportGuidesCustomerName
        '
        Me.DgcTransportGuidesCustomerName.HeaderText = "Nome"
        Me.DgcTransportGuidesCustomerName.Name = "DgcTransportGuidesCustomerName"
        Me.DgcTransportGuidesCustomerName.ReadOnly = True
        Me.DgcTransportGuidesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft52 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcTransportGuidesTaxPayable
        '
        CsSaft52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTransportGuidesTaxPayable.DefaultCellStyle = CsSaft52
        Me.DgcTransportGuidesTaxPayable.HeaderText = "Imposto"
        Me.DgcTransportGuidesTaxPayable.Name = "DgcTransportGuidesTaxPayable"
        Me.DgcTransportGuidesTaxPayable.ReadOnly = True
        Me.DgcTransportGuidesTaxPayable.Width = 90
        Dim CsSaft53 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcTransportGuidesNetTotal
        '
        CsSaft53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTransportGuidesNetTotal.DefaultCellStyle = CsSaft53
        Me.DgcTransportGuidesNetTotal.HeaderText = "Total Líquido"
        Me.DgcTransportGuidesNetTotal.Name = "DgcTransportGuidesNetTotal"
        Me.DgcTransportGuidesNetTotal.ReadOnly = True
        Me.DgcTransportGuidesNetTotal.Width = 90
        Dim CsSaft54 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcTransportGuidesGrossTotal
        '
        CsSaft54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTransportGuidesGrossTotal.DefaultCellStyle = CsSaft54
        Me.DgcTransportGuidesGrossTotal.HeaderText = "Total"
        Me.DgcTransportGuidesGrossTotal.Name = "DgcTransportGuidesGrossTotal"
        Me.DgcTransportGuidesGrossTotal.ReadOnly = True
        Me.DgcTransportGuidesGrossTotal.Width = 90
        '
        'DgvTransportGuides
        '
        Me.DgvTransportGuides.AllowUserToAddRows = False
        Me.DgvTransportGuides.AllowUserToDeleteRows = False
        Me.DgvTransportGuides.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvTransportGuides.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcTransportGuidesCode, Me.DgcTransportGuidesMovementStatus, Me.DgcTransportGuidesInvoiceDate, Me.DgcTransportGuidesCustomerId, Me.DgcTransportGuidesCustomerName, Me.DgcTransportGuidesTaxPayable, Me.DgcTransportGuidesNetTotal, Me.DgcTransportGuidesGrossTotal})
        Me.DgvTransportGuides.Name = "DgvTransportGuides"
        Me.DgvTransportGuides.ReadOnly = True
        Me.DgvTransportGuides.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvTransportGuides.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvTransportGuides.Location = New System.Drawing.Point(8, 33)
        Me.DgvTransportGuides.Size = New System.Drawing.Size(1202, 291)
        '
        'TbpTransportGuides
        '
        Me.TbpTransportGuides.Controls.Add(Me.LblTransportGuides)
        Me.TbpTransportGuides.Controls.Add(Me.LblTransportGuidesCount)
        Me.TbpTransportGuides.Controls.Add(Me.TxtTransportGuidesCount)
        Me.TbpTransportGuides.Controls.Add(Me.DgvTransportGuidesLines)
        Me.TbpTransportGuides.Controls.Add(Me.DgvTransportGuides)
        Me.TbpTransportGuides.Location = New System.Drawing.Point(4, 22)
        Me.TbpTransportGuides.Name = "TbpTransportGuides"
        Me.TbpTransportGuides.Size = New System.Drawing.Size(1213, 544)
        Me.TbpTransportGuides.Text = "GT. Guias de Transporte"
        Me.TbpTransportGuides.UseVisualStyleBackColor = True
        '
        'LblSupplierReturnGuides
        '
        Me.LblSupplierReturnGuides.AutoSize = True
        Me.LblSupplierReturnGuides.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSupplierReturnGuides.Location = New System.Drawing.Point(5, 6)
        Me.LblSupplierReturnGuides.Name = "LblSupplierReturnGuides"
        Me.LblSupplierReturnGuides.Text = "GD. Guias de Devolução a Fornecedor"
        '
        'LblSupplierReturnGuidesCount
        '
        Me.LblSupplierReturnGuidesCount.AutoSize = True
        Me.LblSupplierReturnGuidesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSupplierReturnGuidesCount.Location = New System.Drawing.Point(838, 9)
        Me.LblSupplierReturnGuidesCount.Name = "LblSupplierReturnGuidesCount"
        Me.LblSupplierReturnGuidesCount.Text = "#"
        '
        'TxtSupplierReturnGuidesCount
        '
        Me.TxtSupplierReturnGuidesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSupplierReturnGuidesCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtSupplierReturnGuidesCount.Name = "TxtSupplierReturnGuidesCount"
        Me.TxtSupplierReturnGuidesCount.ReadOnly = True
        Me.TxtSupplierReturnGuidesCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtSupplierReturnGuidesCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Dim CsSaft55 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSupplierReturnGuideLinesLineNumber
        '
        CsSaft55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSupplierReturnGuideLinesLineNumber.DefaultCellStyle = CsSaft55
        Me.DgcSupplierReturnGuideLinesLineNumber.HeaderText = "Linha"
        Me.DgcSupplierReturnGuideLinesLineNumber.Name = "DgcSupplierReturnGuideLinesLineNumber"
        Me.DgcSupplierReturnGuideLinesLineNumber.ReadOnly = True
        Me.DgcSupplierReturnGuideLinesLineNumber.Width = 40
        '
        'DgcSupplierReturnGuideLinesProductCode
        '
        Me.DgcSupplierReturnGuideLinesProductCode.HeaderText = "Produto"
        Me.DgcSupplierReturnGuideLinesProductCode.Name = "DgcSupplierReturnGuideLinesProductCode"
        Me.DgcSupplierReturnGuideLinesProductCode.ReadOnly = True
        Me.DgcSupplierReturnGuideLinesProductCode.Width = 100
        '
        'DgcSupplierReturnGuideLinesDescription
        '
        Me.DgcSupplierReturnGuideLinesDescription.HeaderText = "Descrição"
        Me.DgcSupplierReturnGuideLinesDescription.Name = "DgcSupplierReturnGuideLinesDescription"
        Me.DgcSupplierReturnGuideLinesDescription.ReadOnly = True
        Me.DgcSupplierReturnGuideLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft56 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSupplierReturnGuideLinesQuantity
        '
        CsSaft56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSupplierReturnGuideLinesQuantity.DefaultCellStyle = CsSaft56
        Me.DgcSupplierReturnGuideLinesQuantity.HeaderText = "Quantidade"
        Me.DgcSupplierReturnGuideLinesQuantity.Name = "DgcSupplierReturnGuideLinesQuantity"
        Me.DgcSupplierReturnGuideLinesQuantity.ReadOnly = True
        Me.DgcSupplierReturnGuideLinesQuantity.Width = 75
        '
        'DgcSupplierReturnGuideLinesUnitOfMeasure
        '
        Me.DgcSupplierReturnGuideLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcSupplierReturnGuideLinesUnitOfMeasure.Name = "DgcSupplierReturnGuideLinesUnitOfMeasure"
        Me.DgcSupplierReturnGuideLinesUnitOfMeasure.ReadOnly = True
        Me.DgcSupplierReturnGuideLinesUnitOfMeasure.Width = 40
        Dim CsSaft57 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSupplierReturnGuideLinesUnitPrice
        '
        CsSaft57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSupplierReturnGuideLinesUnitPrice.DefaultCellStyle = CsSaft57
        Me.DgcSupplierReturnGuideLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcSupplierReturnGuideLinesUnitPrice.Name = "DgcSupplierReturnGuideLinesUnitPrice"
        Me.DgcSupplierReturnGuideLinesUnitPrice.ReadOnly = True
        Me.DgcSupplierReturnGuideLinesUnitPrice.Width = 90
        Dim CsSaft58 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSupplierReturnGuideLinesValue
        '
        CsSaft58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSupplierReturnGuideLinesValue.DefaultCellStyle = CsSaft58
        Me.DgcSupplierReturnGuideLinesValue.HeaderText = "Valor"
        Me.DgcSupplierReturnGuideLinesValue.Name = "DgcSupplierReturnGuideLinesValue"
        Me.DgcSupplierReturnGuideLinesValue.ReadOnly = True
        Me.DgcSupplierReturnGuideLinesValue.Width = 90
        Dim CsSaft59 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSupplierReturnGuideLinesVAT
        '
        CsSaft59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSupplierReturnGuideLinesVAT.DefaultCellStyle = CsSaft59
        Me.DgcSupplierReturnGuideLinesVAT.HeaderText = "IVA"
        Me.DgcSupplierReturnGuideLinesVAT.Name = "DgcSupplierReturnGuideLinesVAT"
        Me.DgcSupplierReturnGuideLinesVAT.ReadOnly = True
        Me.DgcSupplierReturnGuideLinesVAT.Width = 50
        '
        'DgvSupplierReturnGuidesLines
        '
        Me.DgvSupplierReturnGuidesLines.AllowUserToAddRows = False
        Me.DgvSupplierReturnGuidesLines.AllowUserToDeleteRows = False
        Me.DgvSupplierReturnGuidesLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvSupplierReturnGuidesLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcSupplierReturnGuideLinesLineNumber, Me.DgcSupplierReturnGuideLinesProductCode, Me.DgcSupplierReturnGuideLinesDescription, Me.DgcSupplierReturnGuideLinesQuantity, Me.DgcSupplierReturnGuideLinesUnitOfMeasure, Me.DgcSupplierReturnGuideLinesUnitPrice, Me.DgcSupplierReturnGuideLinesValue, Me.DgcSupplierReturnGuideLinesVAT})
        Me.DgvSupplierReturnGuidesLines.Name = "DgvSupplierReturnGuidesLines"
        Me.DgvSupplierReturnGuidesLines.ReadOnly = True
        Me.DgvSupplierReturnGuidesLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvSupplierReturnGuidesLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvSupplierReturnGuidesLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvSupplierReturnGuidesLines.Size = New System.Drawing.Size(1202, 211)
        '
        'DgcSupplierReturnGuidesCode
        '
        Me.DgcSupplierReturnGuidesCode.HeaderText = "Documento"
        Me.DgcSupplierReturnGuidesCode.Name = "DgcSupplierReturnGuidesCode"
        Me.DgcSupplierReturnGuidesCode.ReadOnly = True
        Me.DgcSupplierReturnGuidesCode.Width = 110
        '
        'DgcSupplierReturnGuidesMovementStatus
        '
        Me.DgcSupplierReturnGuidesMovementStatus.HeaderText = "Estado"
        Me.DgcSupplierReturnGuidesMovementStatus.Name = "DgcSupplierReturnGuidesMovementStatus"
        Me.DgcSupplierReturnGuidesMovementStatus.ReadOnly = True
        Me.DgcSupplierReturnGuidesMovementStatus.Width = 50
        '
        'DgcSupplierReturnGuidesInvoiceDate
        '
        Me.DgcSupplierReturnGuidesInvoiceDate.HeaderText = "Data"
        Me.DgcSupplierReturnGuidesInvoiceDate.Name = "DgcSupplierReturnGuidesInvoiceDate"
        Me.DgcSupplierReturnGuidesInvoiceDate.ReadOnly = True
        Me.DgcSupplierReturnGuidesInvoiceDate.Width = 80
        Dim CsSaft60 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSupplierReturnGuidesSupplierId
        '
        CsSaft60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSupplierReturnGuidesSupplierId.DefaultCellStyle = CsSaft60
        Me.DgcSupplierReturnGuidesSupplierId.HeaderText = "Fornecedor"
        Me.DgcSupplierReturnGuidesSupplierId.Name = "DgcSupplierReturnGuidesSupplierId"
        Me.DgcSupplierReturnGuidesSupplierId.ReadOnly = True
        Me.DgcSupplierReturnGuidesSupplierId.Width = 70
        '
        'DgcSupplierReturnGuidesCustomerName
        '
        Me.DgcSupplierReturnGuidesCustomerName.HeaderText = "Nome"
        Me.DgcSupplierReturnGuidesCustomerName.Name = "DgcSupplierReturnGuidesCustomerName"
        Me.DgcSupplierReturnGuidesCustomerName.ReadOnly = True
        Me.DgcSupplierReturnGuidesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft61 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSupplierReturnGuidesTaxPayable
        '
        CsSaft61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSupplierReturnGuidesTaxPayable.DefaultCellStyle = CsSaft61
        Me.DgcSupplierReturnGuidesTaxPayable.HeaderText = "Imposto"
        Me.DgcSupplierReturnGuidesTaxPayable.Name = "DgcSupplierReturnGuidesTaxPayable"
        Me.DgcSupplierReturnGuidesTaxPayable.ReadOnly = True
        Me.DgcSupplierReturnGuidesTaxPayable.Width = 90
        Dim CsSaft62 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSupplierReturnGuidesNetTotal
        '
        CsSaft62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSupplierReturnGuidesNetTotal.DefaultCellStyle = CsSaft62
        Me.DgcSupplierReturnGuidesNetTotal.HeaderText = "Total Líquido"
        Me.DgcSupplierReturnGuidesNetTotal.Name = "DgcSupplierReturnGuidesNetTotal"
        Me.DgcSupplierReturnGuidesNetTotal.ReadOnly = True
        Me.DgcSupplierReturnGuidesNetTotal.Width = 90
        Dim CsSaft63 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcSupplierReturnGuidesGrossTotal
        '
        CsSaft63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcSupplierReturnGuidesGrossTotal.DefaultCellStyle = CsSaft63
        Me.DgcSupplierReturnGuidesGrossTotal.HeaderText = "Total"
        Me.DgcSupplierReturnGuidesGrossTotal.Name = "DgcSupplierReturnGuidesGrossTotal"
        Me.DgcSupplierReturnGuidesGrossTotal.ReadOnly = True
        Me.DgcSupplierReturnGuidesGrossTotal.Width = 90
        '
        'DgvSupplierReturnGuides
        '
        Me.DgvSupplierReturnGuides.AllowUserToAddRows = False
        Me.DgvSupplierReturnGuides.AllowUserToDeleteRows = False
        '
        'TbpSupplierReturnGuides
        '
        Me.TbpSupplierReturnGuides.Controls.Add(Me.LblSupplierReturnGuides)
        Me.TbpSupplierReturnGuides.Controls.Add(Me.LblSupplierReturnGuidesCount)
        Me.TbpSupplierReturnGuides.Controls.Add(Me.TxtSupplierReturnGuidesCount)
        Me.TbpSupplierReturnGuides.Controls.Add(Me.DgvSupplierReturnGuidesLines)
        Me.TbpSupplierReturnGuides.Controls.Add(Me.DgvSupplierReturnGuides)
        Me.TbpSupplierReturnGuides.Location = New System.Drawing.Point(4, 22)
        Me.TbpSupplierReturnGuides.Name = "TbpSupplierReturnGuides"
        Me.TbpSupplierReturnGuides.Size = New System.Drawing.Size(1213, 544)
        Me.TbpSupplierReturnGuides.Text = "GD. Guias de Devolução a Fornecedor"
        Me.TbpSupplierReturnGuides.UseVisualStyleBackColor = True
        Dim CsSaft64 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcClientReturnGuideLinesLineNumber
        '
        CsSaft64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcClientReturnGuideLinesLineNumber.DefaultCellStyle = CsSaft64
        Me.DgcClientReturnGuideLinesLineNumber.HeaderText = "Linha"
        Me.DgcClientReturnGuideLinesLineNumber.Name = "DgcClientReturnGuideLinesLineNumber"
        Me.DgcClientReturnGuideLinesLineNumber.ReadOnly = True
        Me.DgcClientReturnGuideLinesLineNumber.Width = 40
        '
        'DgcClientReturnGuideLinesProductCode
        '
        Me.DgcClientReturnGuideLinesProductCode.HeaderText = "Produto"
        Me.DgcClientReturnGuideLinesProductCode.Name = "DgcClientReturnGuideLinesProductCode"
        Me.DgcClientReturnGuideLinesProductCode.ReadOnly = True
        Me.DgcClientReturnGuideLinesProductCode.Width = 100
        '
        'DgcClientReturnGuideLinesDescription
        '
        Me.DgcClientReturnGuideLinesDescription.HeaderText = "Descrição"
        Me.DgcClientReturnGuideLinesDescription.Name = "DgcClientReturnGuideLinesDescription"
        Me.DgcClientReturnGuideLinesDescription.ReadOnly = True
        Me.DgcClientReturnGuideLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft65 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcClientReturnGuideLinesQuantity
        '
        CsSaft65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcClientReturnGuideLinesQuantity.DefaultCellStyle = CsSaft65
        Me.DgcClientReturnGuideLinesQuantity.HeaderText = "Quantidade"
        Me.DgcClientReturnGuideLinesQuantity.Name = "DgcClientReturnGuideLinesQuantity"
        Me.DgcClientReturnGuideLinesQuantity.ReadOnly = True
        Me.DgcClientReturnGuideLinesQuantity.Width = 75
        '
        'DgcClientReturnGuideLinesUnitOfMeasure
        '
        Me.DgcClientReturnGuideLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcClientReturnGuideLinesUnitOfMeasure.Name = "DgcClientReturnGuideLinesUnitOfMeasure"
        Me.DgcClientReturnGuideLinesUnitOfMeasure.ReadOnly = True
        Me.DgcClientReturnGuideLinesUnitOfMeasure.Width = 40
        Dim CsSaft66 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcClientReturnGuideLinesUnitPrice
        '
        CsSaft66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcClientReturnGuideLinesUnitPrice.DefaultCellStyle = CsSaft66
        Me.DgcClientReturnGuideLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcClientReturnGuideLinesUnitPrice.Name = "DgcClientReturnGuideLinesUnitPrice"
        Me.DgcClientReturnGuideLinesUnitPrice.ReadOnly = True
        Me.DgcClientReturnGuideLinesUnitPrice.Width = 90
        Dim CsSaft67 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcClientReturnGuideLinesValue
        '
        CsSaft67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcClientReturnGuideLinesValue.DefaultCellStyle = CsSaft67
        Me.DgcClientReturnGuideLinesValue.HeaderText = "Valor"
        Me.DgcClientReturnGuideLinesValue.Name = "DgcClientReturnGuideLinesValue"
        Me.DgcClientReturnGuideLinesValue.ReadOnly = True
        Me.DgcClientReturnGuideLinesValue.Width = 90
        Dim CsSaft68 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcClientReturnGuideLinesVAT
        '
        CsSaft68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcClientReturnGuideLinesVAT.DefaultCellStyle = CsSaft68
        Me.DgcClientReturnGuideLinesVAT.HeaderText = "IVA"
        Me.DgcClientReturnGuideLinesVAT.Name = "DgcClientReturnGuideLinesVAT"
        Me.DgcClientReturnGuideLinesVAT.ReadOnly = True
        Me.DgcClientReturnGuideLinesVAT.Width = 50
        '
        'DgcClientReturnGuidesCode
        '
        Me.DgcClientReturnGuidesCode.HeaderText = "Documento"
        Me.DgcClientReturnGuidesCode.Name = "DgcClientReturnGuidesCode"
        Me.DgcClientReturnGuidesCode.ReadOnly = True
        Me.DgcClientReturnGuidesCode.Width = 110
        '
        'DgcClientReturnGuidesMovementStatus
        '
        Me.DgcClientReturnGuidesMovementStatus.HeaderText = "Estado"
        Me.DgcClientReturnGuidesMovementStatus.Name = "DgcClientReturnGuidesMovementStatus"
        Me.DgcClientReturnGuidesMovementStatus.ReadOnly = True
        Me.DgcClientReturnGuidesMovementStatus.Width = 50
        '
        'DgcClientReturnGuidesInvoiceDate
        '
        Me.DgcClientReturnGuidesInvoiceDate.HeaderText = "Data"
        Me.DgcClientReturnGuidesInvoiceDate.Name = "DgcClientReturnGuidesInvoiceDate"
        Me.DgcClientReturnGuidesInvoiceDate.ReadOnly = True
        Me.DgcClientReturnGuidesInvoiceDate.Width = 80
        Dim CsSaft69 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcClientReturnGuidesCustomerId
        '
        CsSaft69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcClientReturnGuidesCustomerId.DefaultCellStyle = CsSaft69
        Me.DgcClientReturnGuidesCustomerId.HeaderText = "Cliente"
        Me.DgcClientReturnGuidesCustomerId.Name = "DgcClientReturnGuidesCustomerId"
        Me.DgcClientReturnGuidesCustomerId.ReadOnly = True
        Me.DgcClientReturnGuidesCustomerId.Width = 70
        '
        'DgcClientReturnGuidesCustomerName
        '
        Me.DgcClientReturnGuidesCustomerName.HeaderText = "Nome"
        Me.DgcClientReturnGuidesCustomerName.Name = "DgcClientReturnGuidesCustomerName"
        Me.DgcClientReturnGuidesCustomerName.ReadOnly = True
        Me.DgcClientReturnGuidesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft70 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcClientReturnGuidesTaxPayable
        '
        CsSaft70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcClientReturnGuidesTaxPayable.DefaultCellStyle = CsSaft70
        Me.DgcClientReturnGuidesTaxPayable.HeaderText = "Imposto"
        Me.DgcClientReturnGuidesTaxPayable.Name = "DgcClientReturnGuidesTaxPayable"
        Me.DgcClientReturnGuidesTaxPayable.ReadOnly = True
        Me.DgcClientReturnGuidesTaxPayable.Width = 90
        Dim CsSaft71 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcClientReturnGuidesNetTotal
        '
        CsSaft71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcClientReturnGuidesNetTotal.DefaultCellStyle = CsSaft71
        Me.DgcClientReturnGuidesNetTotal.HeaderText = "Total Líquido"
        Me.DgcClientReturnGuidesNetTotal.Name = "DgcClientReturnGuidesNetTotal"
        Me.DgcClientReturnGuidesNetTotal.ReadOnly = True
        Me.DgcClientReturnGuidesNetTotal.Width = 90
        Dim CsSaft72 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcClientReturnGuidesGrossTotal
        '
        CsSaft72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcClientReturnGuidesGrossTotal.DefaultCellStyle = CsSaft72
        Me.DgcClientReturnGuidesGrossTotal.HeaderText = "Total"
        Me.DgcClientReturnGuidesGrossTotal.Name = "DgcClientReturnGuidesGrossTotal"
        Me.DgcClientReturnGuidesGrossTotal.ReadOnly = True
        Me.DgcClientReturnGuidesGrossTotal.Width = 90
        Dim CsSaft73 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcOwnAssetLinesLineNumber
        '
        CsSaft73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcOwnAssetLinesLineNumber.DefaultCellStyle = CsSaft73
        Me.DgcOwnAssetLinesLineNumber.HeaderText = "Linha"
        Me.DgcOwnAssetLinesLineNumber.Name = "DgcOwnAssetLinesLineNumber"
        Me.DgcOwnAssetLinesLineNumber.ReadOnly = True
        Me.DgcOwnAssetLinesLineNumber.Width = 40
        '
        'DgcOwnAssetLinesProductCode
        '
        Me.DgcOwnAssetLinesProductCode.HeaderText = "Produto"
        Me.DgcOwnAssetLinesProductCode.Name = "DgcOwnAssetLinesProductCode"
        Me.DgcOwnAssetLinesProductCode.ReadOnly = True
        Me.DgcOwnAssetLinesProductCode.Width = 100
        '
        'DgcOwnAssetLinesDescription
        '
        Me.DgcOwnAssetLinesDescription.HeaderText = "Descrição"
        Me.DgcOwnAssetLinesDescription.Name = "DgcOwnAssetLinesDescription"
        Me.DgcOwnAssetLinesDescription.ReadOnly = True
        Me.DgcOwnAssetLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft74 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcOwnAssetLinesQuantity
        '
        CsSaft74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcOwnAssetLinesQuantity.DefaultCellStyle = CsSaft74
        Me.DgcOwnAssetLinesQuantity.HeaderText = "Quantidade"
        Me.DgcOwnAssetLinesQuantity.Name = "DgcOwnAssetLinesQuantity"
        Me.DgcOwnAssetLinesQuantity.ReadOnly = True
        Me.DgcOwnAssetLinesQuantity.Width = 75
        '
        'DgcOwnAssetLinesUnitOfMeasure
        '
        Me.DgcOwnAssetLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcOwnAssetLinesUnitOfMeasure.Name = "DgcOwnAssetLinesUnitOfMeasure"
        Me.DgcOwnAssetLinesUnitOfMeasure.ReadOnly = True
        Me.DgcOwnAssetLinesUnitOfMeasure.Width = 40
        Dim CsSaft75 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcOwnAssetLinesUnitPrice
        '
        CsSaft75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcOwnAssetLinesUnitPrice.DefaultCellStyle = CsSaft75
        Me.DgcOwnAssetLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcOwnAssetLinesUnitPrice.Name = "DgcOwnAssetLinesUnitPrice"
        Me.DgcOwnAssetLinesUnitPrice.ReadOnly = True
        Me.DgcOwnAssetLinesUnitPrice.Width = 90
        Dim CsSaft76 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcOwnAssetLinesValue
        '
        CsSaft76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcOwnAssetLinesValue.DefaultCellStyle = CsSaft76
        Me.DgcOwnAssetLinesValue.HeaderText = "Valor"
        Me.DgcOwnAssetLinesValue.Name = "DgcOwnAssetLinesValue"
        Me.DgcOwnAssetLinesValue.ReadOnly = True
        Me.DgcOwnAssetLinesValue.Width = 90
        Dim CsSaft77 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcOwnAssetLinesVAT
        '
        CsSaft77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcOwnAssetLinesVAT.DefaultCellStyle = CsSaft77
        Me.DgcOwnAssetLinesVAT.HeaderText = "IVA"
        Me.DgcOwnAssetLinesVAT.Name = "DgcOwnAssetLinesVAT"
        Me.DgcOwnAssetLinesVAT.ReadOnly = True
        Me.DgcOwnAssetLinesVAT.Width = 50
        '
        'DgcOwnAssetsCode
        '
        Me.DgcOwnAssetsCode.HeaderText = "Documento"
        Me.DgcOwnAssetsCode.Name = "DgcOwnAssetsCode"
        Me.DgcOwnAssetsCode.ReadOnly = True
        Me.DgcOwnAssetsCode.Width = 110
        '
        'DgcOwnAssetsMovementStatus
        '
        Me.DgcOwnAssetsMovementStatus.HeaderText = "Estado"
        Me.DgcOwnAssetsMovementStatus.Name = "DgcOwnAssetsMovementStatus"
        Me.DgcOwnAssetsMovementStatus.ReadOnly = True
        Me.DgcOwnAssetsMovementStatus.Width = 50
        '
        'DgcOwnAssetsInvoiceDate
        '
        Me.DgcOwnAssetsInvoiceDate.HeaderText = "Data"
        Me.DgcOwnAssetsInvoiceDate.Name = "DgcOwnAssetsInvoiceDate"
        Me.DgcOwnAssetsInvoiceDate.ReadOnly = True
        Me.DgcOwnAssetsInvoiceDate.Width = 80
        Dim CsSaft78 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcOwnAssetsEntityId
        '
        CsSaft78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcOwnAssetsEntityId.DefaultCellStyle = CsSaft78
        Me.DgcOwnAssetsEntityId.HeaderText = "Entidade"
        Me.DgcOwnAssetsEntityId.Name = "DgcOwnAssetsEntityId"
        Me.DgcOwnAssetsEntityId.ReadOnly = True
        Me.DgcOwnAssetsEntityId.Width = 70
        '
        'DgcOwnAssetsCustomerName
        '
        Me.DgcOwnAssetsCustomerName.HeaderText = "Nome"
        Me.DgcOwnAssetsCustomerName.Name = "DgcOwnAssetsCustomerName"
        Me.DgcOwnAssetsCustomerName.ReadOnly = True
        Me.DgcOwnAssetsCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft79 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcOwnAssetsTaxPayable
        '
        CsSaft79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcOwnAssetsTaxPayable.DefaultCellStyle = CsSaft79
        Me.DgcOwnAssetsTaxPayable.HeaderText = "Imposto"
        Me.DgcOwnAssetsTaxPayable.Name = "DgcOwnAssetsTaxPayable"
        Me.DgcOwnAssetsTaxPayable.ReadOnly = True
        Me.DgcOwnAssetsTaxPayable.Width = 90
        Dim CsSaft80 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcOwnAssetsNetTotal
        '
        CsSaft80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcOwnAssetsNetTotal.DefaultCellStyle = CsSaft80
        Me.DgcOwnAssetsNetTotal.HeaderText = "Total Líquido"
        Me.DgcOwnAssetsNetTotal.Name = "DgcOwnAssetsNetTotal"
        Me.DgcOwnAssetsNetTotal.ReadOnly = True
        Me.DgcOwnAssetsNetTotal.Width = 90
        Dim CsSaft81 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcOwnAssetsGrossTotal
        '
        CsSaft81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcOwnAssetsGrossTotal.DefaultCellStyle = CsSaft81
        Me.DgcOwnAssetsGrossTotal.HeaderText = "Total"
        Me.DgcOwnAssetsGrossTotal.Name = "DgcOwnAssetsGrossTotal"
        Me.DgcOwnAssetsGrossTotal.ReadOnly = True
        Me.DgcOwnAssetsGrossTotal.Width = 90
        '
        'LblMovementOfGoods
        '
        Me.LblMovementOfGoods.AutoSize = True
        Me.LblMovementOfGoods.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMovementOfGoods.Location = New System.Drawing.Point(5, 6)
        Me.LblMovementOfGoods.Name = "LblMovementOfGoods"
        Me.LblMovementOfGoods.Text = "4.2 Documentos de Movimentação de Mercadorias"
        '
        'LblMovementOfGoodsCount
        '
        Me.LblMovementOfGoodsCount.AutoSize = True
        Me.LblMovementOfGoodsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMovementOfGoodsCount.Location = New System.Drawing.Point(838, 9)
        Me.LblMovementOfGoodsCount.Name = "LblMovementOfGoodsCount"
        Me.LblMovementOfGoodsCount.Text = "#"
        '
        'TxtMovementOfGoodsCount
        '
        Me.TxtMovementOfGoodsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMovementOfGoodsCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtMovementOfGoodsCount.Name = "TxtMovementOfGoodsCount"
        Me.TxtMovementOfGoodsCount.ReadOnly = True
        Me.TxtMovementOfGoodsCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtMovementOfGoodsCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblMovementOfGoodsTotalLines
        '
        Me.LblMovementOfGoodsTotalLines.AutoSize = True
        Me.LblMovementOfGoodsTotalLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMovementOfGoodsTotalLines.Location = New System.Drawing.Point(917, 9)
        Me.LblMovementOfGoodsTotalLines.Name = "LblMovementOfGoodsTotalLines"
        Me.LblMovementOfGoodsTotalLines.Text = "Linhas"
        '
        'TxtMovementOfGoodsTotalLines
        '
        Me.TxtMovementOfGoodsTotalLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMovementOfGoodsTotalLines.Location = New System.Drawing.Point(960, 6)
        Me.TxtMovementOfGoodsTotalLines.Name = "TxtMovementOfGoodsTotalLines"
        Me.TxtMovementOfGoodsTotalLines.ReadOnly = True
        Me.TxtMovementOfGoodsTotalLines.Size = New System.Drawing.Size(97, 21)
        Me.TxtMovementOfGoodsTotalLines.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblMovementOfGoodsTotalQuantity
        '
        Me.LblMovementOfGoodsTotalQuantity.AutoSize = True
        Me.LblMovementOfGoodsTotalQuantity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMovementOfGoodsTotalQuantity.Location = New System.Drawing.Point(1063, 9)
        Me.LblMovementOfGoodsTotalQuantity.Name = "LblMovementOfGoodsTotalQuantity"
        Me.LblMovementOfGoodsTotalQuantity.Text = "Quantidade"
        '
        'TxtMovementOfGoodsTotalQuantity
        '
        Me.TxtMovementOfGoodsTotalQuantity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtMovementOfGoodsTotalQuantity.Location = New System.Drawing.Point(1110, 6)
        Me.TxtMovementOfGoodsTotalQuantity.Name = "TxtMovementOfGoodsTotalQuantity"
        Me.TxtMovementOfGoodsTotalQuantity.ReadOnly = True
        Me.TxtMovementOfGoodsTotalQuantity.Size = New System.Drawing.Size(97, 21)
        Me.TxtMovementOfGoodsTotalQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TbcDataMovementOfGoods
        '
        Me.TbcDataMovementOfGoods.Controls.Add(Me.TbpDeliveryNotes)
        Me.TbcDataMovementOfGoods.Controls.Add(Me.TbpTransportGuides)
        Me.TbcDataMovementOfGoods.Controls.Add(Me.TbpSupplierReturnGuides)
        Me.TbcDataMovementOfGoods.Controls.Add(Me.TbpClientReturnGuides)
        Me.TbcDataMovementOfGoods.Controls.Add(Me.TbpOwnAssets)
        Me.TbcDataMovementOfGoods.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbcDataMovementOfGoods.Location = New System.Drawing.Point(6, 33)
        Me.TbcDataMovementOfGoods.Name = "TbcDataMovementOfGoods"
        Me.TbcDataMovementOfGoods.SelectedIndex = 0
        Me.TbcDataMovementOfGoods.Size = New System.Drawing.Size(1221, 570)
        '
        'TbpMovementOfGoods
        '
        Me.TbpMovementOfGoods.Controls.Add(Me.LblMovementOfGoods)
        Me.TbpMovementOfGoods.Controls.Add(Me.LblMovementOfGoodsCount)
        Me.TbpMovementOfGoods.Controls.Add(Me.TxtMovementOfGoodsCount)
        Me.TbpMovementOfGoods.Controls.Add(Me.LblMovementOfGoodsTotalLines)
        Me.TbpMovementOfGoods.Controls.Add(Me.TxtMovementOfGoodsTotalLines)
        Me.TbpMovementOfGoods.Controls.Add(Me.LblMovementOfGoodsTotalQuantity)
        Me.TbpMovementOfGoods.Controls.Add(Me.TxtMovementOfGoodsTotalQuantity)
        Me.TbpMovementOfGoods.Controls.Add(Me.TbcDataMovementOfGoods)
        Me.TbpMovementOfGoods.Location = New System.Drawing.Point(4, 22)
        Me.TbpMovementOfGoods.Name = "TbpMovementOfGoods"
        Me.TbpMovementOfGoods.Size = New System.Drawing.Size(1232, 606)
        Me.TbpMovementOfGoods.Text = "4.2 Documentos de Movimentação de Mercadorias"
        Me.TbpMovementOfGoods.UseVisualStyleBackColor = True
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim CsSaft82 As New System.Windows.Forms.DataGridViewCellStyle()
        ' The rest of DgvBudgets, which part 6 begins.
        Me.DgvBudgets.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvBudgets.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcBudgetsCode, Me.DgcBudgetsWorkStatus, Me.DgcBudgetsInvoiceDate, Me.DgcBudgetsCustomerId, Me.DgcBudgetsCustomerName, Me.DgcBudgetsTaxPayable, Me.DgcBudgetsNetTotal, Me.DgcBudgetsGrossTotal})
        Me.DgvBudgets.Location = New System.Drawing.Point(8, 33)
        Me.DgvBudgets.Name = "DgvBudgets"
        Me.DgvBudgets.ReadOnly = True
        Me.DgvBudgets.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvBudgets.Size = New System.Drawing.Size(1202, 291)
        Me.DgvBudgets.TabIndex = 3
        '
        'DgcBudgetLinesLineNumber
        '
        CsSaft82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBudgetLinesLineNumber.DefaultCellStyle = CsSaft82
        Me.DgcBudgetLinesLineNumber.HeaderText = "Linha"
        Me.DgcBudgetLinesLineNumber.Name = "DgcBudgetLinesLineNumber"
        Me.DgcBudgetLinesLineNumber.ReadOnly = True
        Me.DgcBudgetLinesLineNumber.Width = 40
        '
        'DgcBudgetLinesProductCode
        '
        Me.DgcBudgetLinesProductCode.HeaderText = "Produto"
        Me.DgcBudgetLinesProductCode.Name = "DgcBudgetLinesProductCode"
        Me.DgcBudgetLinesProductCode.ReadOnly = True
        Me.DgcBudgetLinesProductCode.Width = 100
        '
        'DgcBudgetLinesDescription
        '
        Me.DgcBudgetLinesDescription.HeaderText = "Descrição"
        Me.DgcBudgetLinesDescription.Name = "DgcBudgetLinesDescription"
        Me.DgcBudgetLinesDescription.ReadOnly = True
        Me.DgcBudgetLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft83 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcBudgetLinesQuantity
        '
        CsSaft83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBudgetLinesQuantity.DefaultCellStyle = CsSaft83
        Me.DgcBudgetLinesQuantity.HeaderText = "Quantidade"
        Me.DgcBudgetLinesQuantity.Name = "DgcBudgetLinesQuantity"
        Me.DgcBudgetLinesQuantity.ReadOnly = True
        Me.DgcBudgetLinesQuantity.Width = 75
        '
        'DgcBudgetLinesUnitOfMeasure
        '
        Me.DgcBudgetLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcBudgetLinesUnitOfMeasure.Name = "DgcBudgetLinesUnitOfMeasure"
        Me.DgcBudgetLinesUnitOfMeasure.ReadOnly = True
        Me.DgcBudgetLinesUnitOfMeasure.Width = 40
        Dim CsSaft84 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcBudgetLinesUnitPrice
        '
        CsSaft84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBudgetLinesUnitPrice.DefaultCellStyle = CsSaft84
        Me.DgcBudgetLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcBudgetLinesUnitPrice.Name = "DgcBudgetLinesUnitPrice"
        Me.DgcBudgetLinesUnitPrice.ReadOnly = True
        Me.DgcBudgetLinesUnitPrice.Width = 90
        Dim CsSaft85 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcBudgetLinesValue
        '
        CsSaft85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBudgetLinesValue.DefaultCellStyle = CsSaft85
        Me.DgcBudgetLinesValue.HeaderText = "Valor"
        Me.DgcBudgetLinesValue.Name = "DgcBudgetLinesValue"
        Me.DgcBudgetLinesValue.ReadOnly = True
        Me.DgcBudgetLinesValue.Width = 90
        Dim CsSaft86 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcBudgetLinesVAT
        '
        CsSaft86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBudgetLinesVAT.DefaultCellStyle = CsSaft86
        Me.DgcBudgetLinesVAT.HeaderText = "IVA"
        Me.DgcBudgetLinesVAT.Name = "DgcBudgetLinesVAT"
        Me.DgcBudgetLinesVAT.ReadOnly = True
        Me.DgcBudgetLinesVAT.Width = 50
        '
        'DgcBudgetsCode
        '
        Me.DgcBudgetsCode.HeaderText = "Documento"
        Me.DgcBudgetsCode.Name = "DgcBudgetsCode"
        Me.DgcBudgetsCode.ReadOnly = True
        Me.DgcBudgetsCode.Width = 110
        '
        'DgcBudgetsWorkStatus
        '
        Me.DgcBudgetsWorkStatus.HeaderText = "Estado"
        Me.DgcBudgetsWorkStatus.Name = "DgcBudgetsWorkStatus"
        Me.DgcBudgetsWorkStatus.ReadOnly = True
        Me.DgcBudgetsWorkStatus.Width = 50
        '
        'DgcBudgetsInvoiceDate
        '
        Me.DgcBudgetsInvoiceDate.HeaderText = "Data"
        Me.DgcBudgetsInvoiceDate.Name = "DgcBudgetsInvoiceDate"
        Me.DgcBudgetsInvoiceDate.ReadOnly = True
        Me.DgcBudgetsInvoiceDate.Width = 80
        Dim CsSaft87 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcBudgetsCustomerId
        '
        CsSaft87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBudgetsCustomerId.DefaultCellStyle = CsSaft87
        Me.DgcBudgetsCustomerId.HeaderText = "Cliente"
        Me.DgcBudgetsCustomerId.Name = "DgcBudgetsCustomerId"
        Me.DgcBudgetsCustomerId.ReadOnly = True
        Me.DgcBudgetsCustomerId.Width = 70
        '
        'DgcBudgetsCustomerName
        '
        Me.DgcBudgetsCustomerName.HeaderText = "Nome"
        Me.DgcBudgetsCustomerName.Name = "DgcBudgetsCustomerName"
        Me.DgcBudgetsCustomerName.ReadOnly = True
        Me.DgcBudgetsCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft88 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcBudgetsTaxPayable
        '
        CsSaft88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBudgetsTaxPayable.DefaultCellStyle = CsSaft88
        Me.DgcBudgetsTaxPayable.HeaderText = "Imposto"
        Me.DgcBudgetsTaxPayable.Name = "DgcBudgetsTaxPayable"
        Me.DgcBudgetsTaxPayable.ReadOnly = True
        Me.DgcBudgetsTaxPayable.Width = 90
        Dim CsSaft89 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcBudgetsNetTotal
        '
        CsSaft89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBudgetsNetTotal.DefaultCellStyle = CsSaft89
        Me.DgcBudgetsNetTotal.HeaderText = "Total Líquido"
        Me.DgcBudgetsNetTotal.Name = "DgcBudgetsNetTotal"
        Me.DgcBudgetsNetTotal.ReadOnly = True
        Me.DgcBudgetsNetTotal.Width = 90
        Dim CsSaft90 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcBudgetsGrossTotal
        '
        CsSaft90.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBudgetsGrossTotal.DefaultCellStyle = CsSaft90
        Me.DgcBudgetsGrossTotal.HeaderText = "Total"
        Me.DgcBudgetsGrossTotal.Name = "DgcBudgetsGrossTotal"
        Me.DgcBudgetsGrossTotal.ReadOnly = True
        Me.DgcBudgetsGrossTotal.Width = 90
        '
        'LblAutomaticProductionOrders
        '
        Me.LblAutomaticProductionOrders.AutoSize = True
        Me.LblAutomaticProductionOrders.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAutomaticProductionOrders.Location = New System.Drawing.Point(5, 6)
        Me.LblAutomaticProductionOrders.Name = "LblAutomaticProductionOrders"
        Me.LblAutomaticProductionOrders.Text = "OP. Ordens de Produção Automáticas"
        '
        'LblAutomaticProductionOrdersCount
        '
        Me.LblAutomaticProductionOrdersCount.AutoSize = True
        Me.LblAutomaticProductionOrdersCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAutomaticProductionOrdersCount.Location = New System.Drawing.Point(838, 9)
        Me.LblAutomaticProductionOrdersCount.Name = "LblAutomaticProductionOrdersCount"
        Me.LblAutomaticProductionOrdersCount.Text = "#"
        '
        'TxtAutomaticProductionOrdersCount
        '
        Me.TxtAutomaticProductionOrdersCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAutomaticProductionOrdersCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtAutomaticProductionOrdersCount.Name = "TxtAutomaticProductionOrdersCount"
        Me.TxtAutomaticProductionOrdersCount.ReadOnly = True
        Me.TxtAutomaticProductionOrdersCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtAutomaticProductionOrdersCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblAutomaticProductionOrdersTotalCredit
        '
        Me.LblAutomaticProductionOrdersTotalCredit.AutoSize = True
        Me.LblAutomaticProductionOrdersTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblAutomaticProductionOrdersTotalCredit.Location = New System.Drawing.Point(1063, 9)
        Me.LblAutomaticProductionOrdersTotalCredit.Name = "LblAutomaticProductionOrdersTotalCredit"
        Me.LblAutomaticProductionOrdersTotalCredit.Text = "Crédito"
        '
        'TxtAutomaticProductionOrdersTotalCredit
        '
        Me.TxtAutomaticProductionOrdersTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAutomaticProductionOrdersTotalCredit.Location = New System.Drawing.Point(1110, 6)
        Me.TxtAutomaticProductionOrdersTotalCredit.Name = "TxtAutomaticProductionOrdersTotalCredit"
        Me.TxtAutomaticProductionOrdersTotalCredit.ReadOnly = True
        Me.TxtAutomaticProductionOrdersTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtAutomaticProductionOrdersTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Dim CsSaft91 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcAutomaticProductionOrderLinesLineNumber
        '
        CsSaft91.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcAutomaticProductionOrderLinesLineNumber.DefaultCellStyle = CsSaft91
        Me.DgcAutomaticProductionOrderLinesLineNumber.HeaderText = "Linha"
        Me.DgcAutomaticProductionOrderLinesLineNumber.Name = "DgcAutomaticProductionOrderLinesLineNumber"
        Me.DgcAutomaticProductionOrderLinesLineNumber.ReadOnly = True
        Me.DgcAutomaticProductionOrderLinesLineNumber.Width = 40
        '
        'DgcAutomaticProductionOrderLinesProductCode
        '
        Me.DgcAutomaticProductionOrderLinesProductCode.HeaderText = "Produto"
        Me.DgcAutomaticProductionOrderLinesProductCode.Name = "DgcAutomaticProductionOrderLinesProductCode"
        Me.DgcAutomaticProductionOrderLinesProductCode.ReadOnly = True
        Me.DgcAutomaticProductionOrderLinesProductCode.Width = 100
        '
        'DgcAutomaticProductionOrderLinesDescription
        '
        Me.DgcAutomaticProductionOrderLinesDescription.HeaderText = "Descrição"
        Me.DgcAutomaticProductionOrderLinesDescription.Name = "DgcAutomaticProductionOrderLinesDescription"
        Me.DgcAutomaticProductionOrderLinesDescription.ReadOnly = True
        Me.DgcAutomaticProductionOrderLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft92 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcAutomaticProductionOrderLinesQuantity
        '
        CsSaft92.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcAutomaticProductionOrderLinesQuantity.DefaultCellStyle = CsSaft92
        Me.DgcAutomaticProductionOrderLinesQuantity.HeaderText = "Quantidade"
        Me.DgcAutomaticProductionOrderLinesQuantity.Name = "DgcAutomaticProductionOrderLinesQuantity"
        Me.DgcAutomaticProductionOrderLinesQuantity.ReadOnly = True
        Me.DgcAutomaticProductionOrderLinesQuantity.Width = 75
        '
        'DgcAutomaticProductionOrderLinesUnitOfMeasure
        '
        Me.DgcAutomaticProductionOrderLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcAutomaticProductionOrderLinesUnitOfMeasure.Name = "DgcAutomaticProductionOrderLinesUnitOfMeasure"
        Me.DgcAutomaticProductionOrderLinesUnitOfMeasure.ReadOnly = True
        Me.DgcAutomaticProductionOrderLinesUnitOfMeasure.Width = 40
        Dim CsSaft93 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcAutomaticProductionOrderLinesUnitPrice
        '
        CsSaft93.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcAutomaticProductionOrderLinesUnitPrice.DefaultCellStyle = CsSaft93
        Me.DgcAutomaticProductionOrderLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcAutomaticProductionOrderLinesUnitPrice.Name = "DgcAutomaticProductionOrderLinesUnitPrice"
        Me.DgcAutomaticProductionOrderLinesUnitPrice.ReadOnly = True
        Me.DgcAutomaticProductionOrderLinesUnitPrice.Width = 90
        Dim CsSaft94 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcAutomaticProductionOrderLinesValue
        '
        CsSaft94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcAutomaticProductionOrderLinesValue.DefaultCellStyle = CsSaft94
        Me.DgcAutomaticProductionOrderLinesValue.HeaderText = "Valor"
        Me.DgcAutomaticProductionOrderLinesValue.Name = "DgcAutomaticProductionOrderLinesValue"
        Me.DgcAutomaticProductionOrderLinesValue.ReadOnly = True
        Me.DgcAutomaticProductionOrderLinesValue.Width = 90
        Dim CsSaft95 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcAutomaticProductionOrderLinesVAT
        '
        CsSaft95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcAutomaticProductionOrderLinesVAT.DefaultCellStyle = CsSaft95
        Me.DgcAutomaticProductionOrderLinesVAT.HeaderText = "IVA"
        Me.DgcAutomaticProductionOrderLinesVAT.Name = "DgcAutomaticProductionOrderLinesVAT"
        Me.DgcAutomaticProductionOrderLinesVAT.ReadOnly = True
        Me.DgcAutomaticProductionOrderLinesVAT.Width = 50
        '
        'DgvAutomaticProductionOrdersLines
        '
        Me.DgvAutomaticProductionOrdersLines.AllowUserToAddRows = False
        Me.DgvAutomaticProductionOrdersLines.AllowUserToDeleteRows = False
        Me.DgvAutomaticProductionOrdersLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvAutomaticProductionOrdersLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcAutomaticProductionOrderLinesLineNumber, Me.DgcAutomaticProductionOrderLinesProductCode, Me.DgcAutomaticProductionOrderLinesDescription, Me.DgcAutomaticProductionOrderLinesQuantity, Me.DgcAutomaticProductionOrderLinesUnitOfMeasure, Me.DgcAutomaticProductionOrderLinesUnitPrice, Me.DgcAutomaticProductionOrderLinesValue, Me.DgcAutomaticProductionOrderLinesVAT})
        Me.DgvAutomaticProductionOrdersLines.Name = "DgvAutomaticProductionOrdersLines"
        Me.DgvAutomaticProductionOrdersLines.ReadOnly = True
        Me.DgvAutomaticProductionOrdersLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvAutomaticProductionOrdersLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvAutomaticProductionOrdersLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvAutomaticProductionOrdersLines.Size = New System.Drawing.Size(1202, 211)
        '
        'DgcAutomaticProductionOrdersCode
        '
        Me.DgcAutomaticProductionOrdersCode.HeaderText = "Documento"
        Me.DgcAutomaticProductionOrdersCode.Name = "DgcAutomaticProductionOrdersCode"
        Me.DgcAutomaticProductionOrdersCode.ReadOnly = True
        Me.DgcAutomaticProductionOrdersCode.Width = 110
        '
        'DgcAutomaticProductionOrdersWorkStatus
        '
        Me.DgcAutomaticProductionOrdersWorkStatus.HeaderText = "Estado"
        Me.DgcAutomaticProductionOrdersWorkStatus.Name = "DgcAutomaticProductionOrdersWorkStatus"
        Me.DgcAutomaticProductionOrdersWorkStatus.ReadOnly = True
        Me.DgcAutomaticProductionOrdersWorkStatus.Width = 50
        '
        'DgcAutomaticProductionOrdersInvoiceDate
        '
        Me.DgcAutomaticProductionOrdersInvoiceDate.HeaderText = "Data"
        Me.DgcAutomaticProductionOrdersInvoiceDate.Name = "DgcAutomaticProductionOrdersInvoiceDate"
        Me.DgcAutomaticProductionOrdersInvoiceDate.ReadOnly = True
        Me.DgcAutomaticProductionOrdersInvoiceDate.Width = 80
        Dim CsSaft96 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcAutomaticProductionOrdersCustomerId
        '
        CsSaft96.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcAutomaticProductionOrdersCustomerId.DefaultCellStyle = CsSaft96
        Me.DgcAutomaticProductionOrdersCustomerId.HeaderText = "Cliente"
        Me.DgcAutomaticProductionOrdersCustomerId.Name = "DgcAutomaticProductionOrdersCustomerId"
        Me.DgcAutomaticProductionOrdersCustomerId.ReadOnly = True
        Me.DgcAutomaticProductionOrdersCustomerId.Width = 70
        '
        'DgcAutomaticProductionOrdersCustomerName
        '
        Me.DgcAutomaticProductionOrdersCustomerName.HeaderText = "Nome"
        Me.DgcAutomaticProductionOrdersCustomerName.Name = "DgcAutomaticProductionOrdersCustomerName"
        Me.DgcAutomaticProductionOrdersCustomerName.ReadOnly = True
        Me.DgcAutomaticProductionOrdersCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft97 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcAutomaticProductionOrdersTaxPayable
        '
        CsSaft97.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcAutomaticProductionOrdersTaxPayable.DefaultCellStyle = CsSaft97
        Me.DgcAutomaticProductionOrdersTaxPayable.HeaderText = "Imposto"
        Me.DgcAutomaticProductionOrdersTaxPayable.Name = "DgcAutomaticProductionOrdersTaxPayable"
        Me.DgcAutomaticProductionOrdersTaxPayable.ReadOnly = True
        Me.DgcAutomaticProductionOrdersTaxPayable.Width = 90
        Dim CsSaft98 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcAutomaticProductionOrdersNetTotal
        '
        CsSaft98.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcAutomaticProductionOrdersNetTotal.DefaultCellStyle = CsSaft98
        Me.DgcAutomaticProductionOrdersNetTotal.HeaderText = "Total Líquido"
        Me.DgcAutomaticProductionOrdersNetTotal.Name = "DgcAutomaticProductionOrdersNetTotal"
        Me.DgcAutomaticProductionOrdersNetTotal.ReadOnly = True
        Me.DgcAutomaticProductionOrdersNetTotal.Width = 90
        Dim CsSaft99 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcAutomaticProductionOrdersGrossTotal
        '
        CsSaft99.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcAutomaticProductionOrdersGrossTotal.DefaultCellStyle = CsSaft99
        Me.DgcAutomaticProductionOrdersGrossTotal.HeaderText = "Total"
        Me.DgcAutomaticProductionOrdersGrossTotal.Name = "DgcAutomaticProductionOrdersGrossTotal"
        Me.DgcAutomaticProductionOrdersGrossTotal.ReadOnly = True
        Me.DgcAutomaticProductionOrdersGrossTotal.Width = 90
        '
        'DgvAutomaticProductionOrders
        '
        Me.DgvAutomaticProductionOrders.AllowUserToAddRows = False
        Me.DgvAutomaticProductionOrders.AllowUserToDeleteRows = False
        Me.DgvAutomaticProductionOrders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvAutomaticProductionOrders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcAutomaticProductionOrdersCode, Me.DgcAutomaticProductionOrdersWorkStatus, Me.DgcAutomaticProductionOrdersInvoiceDate, Me.DgcAutomaticProductionOrdersCustomerId, Me.DgcAutomaticProductionOrdersCustomerName, Me.DgcAutomaticProductionOrdersTaxPayable, Me.DgcAutomaticProductionOrdersNetTotal, Me.DgcAutomaticProductionOrdersGrossTotal})
        Me.DgvAutomaticProductionOrders.Name = "DgvAutomaticProductionOrders"
        Me.DgvAutomaticProductionOrders.ReadOnly = True
        Me.DgvAutomaticProductionOrders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvAutomaticProductionOrders.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvAutomaticProductionOrders.Location = New System.Drawing.Point(8, 33)
        Me.DgvAutomaticProductionOrders.Size = New System.Drawing.Size(1202, 291)
        '
        'TbpAutomaticProductionOrders
        '
        Me.TbpAutomaticProductionOrders.Controls.Add(Me.LblAutomaticProductionOrders)
        Me.TbpAutomaticProductionOrders.Controls.Add(Me.LblAutomaticProductionOrdersCount)
        Me.TbpAutomaticProductionOrders.Controls.Add(Me.TxtAutomaticProductionOrdersCount)
        Me.TbpAutomaticProductionOrders.Controls.Add(Me.LblAutomaticProductionOrdersTotalCredit)
        Me.TbpAutomaticProductionOrders.Controls.Add(Me.TxtAutomaticProductionOrdersTotalCredit)
        Me.TbpAutomaticProductionOrders.Controls.Add(Me.DgvAutomaticProductionOrdersLines)
        Me.TbpAutomaticProductionOrders.Controls.Add(Me.DgvAutomaticProductionOrders)
        Me.TbpAutomaticProductionOrders.Location = New System.Drawing.Point(4, 22)
        Me.TbpAutomaticProductionOrders.Name = "TbpAutomaticProductionOrders"
        Me.TbpAutomaticProductionOrders.Size = New System.Drawing.Size(1213, 544)
        Me.TbpAutomaticProductionOrders.Text = "OP. Ordens de Produção Automáticas"
        Me.TbpAutomaticProductionOrders.UseVisualStyleBackColor = True
        '
        'LblManualProductionOrders
        '
        Me.LblManualProductionOrders.AutoSize = True
        Me.LblManualProductionOrders.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblManualProductionOrders.Location = New System.Drawing.Point(5, 6)
        Me.LblManualProductionOrders.Name = "LblManualProductionOrders"
        Me.LblManualProductionOrders.Text = "OM. Ordens de Produção Manuais"
        '
        'LblManualProductionOrdersCount
        '
        Me.LblManualProductionOrdersCount.AutoSize = True
        Me.LblManualProductionOrdersCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblManualProductionOrdersCount.Location = New System.Drawing.Point(838, 9)
        Me.LblManualProductionOrdersCount.Name = "LblManualProductionOrdersCount"
        Me.LblManualProductionOrdersCount.Text = "#"
        '
        'TxtManualProductionOrdersCount
        '
        Me.TxtManualProductionOrdersCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtManualProductionOrdersCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtManualProductionOrdersCount.Name = "TxtManualProductionOrdersCount"
        Me.TxtManualProductionOrdersCount.ReadOnly = True
        Me.TxtManualProductionOrdersCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtManualProductionOrdersCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblManualProductionOrdersTotalCredit
        '
        Me.LblManualProductionOrdersTotalCredit.AutoSize = True
        Me.LblManualProductionOrdersTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblManualProductionOrdersTotalCredit.Location = New System.Drawing.Point(1063, 9)
        Me.LblManualProductionOrdersTotalCredit.Name = "LblManualProductionOrdersTotalCredit"
        Me.LblManualProductionOrdersTotalCredit.Text = "Crédito"
        '
        'TxtManualProductionOrdersTotalCredit
        '
        Me.TxtManualProductionOrdersTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtManualProductionOrdersTotalCredit.Location = New System.Drawing.Point(1110, 6)
        Me.TxtManualProductionOrdersTotalCredit.Name = "TxtManualProductionOrdersTotalCredit"
        Me.TxtManualProductionOrdersTotalCredit.ReadOnly = True
        Me.TxtManualProductionOrdersTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtManualProductionOrdersTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Dim CsSaft100 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcManualProductionOrderLinesLineNumber
        '
        CsSaft100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcManualProductionOrderLinesLineNumber.DefaultCellStyle = CsSaft100
        Me.DgcManualProductionOrderLinesLineNumber.HeaderText = "Linha"
        Me.DgcManualProductionOrderLinesLineNumber.Name = "DgcManualProductionOrderLinesLineNumber"
        Me.DgcManualProductionOrderLinesLineNumber.ReadOnly = True
        Me.DgcManualProductionOrderLinesLineNumber.Width = 40
        '
        'DgcManualProductionOrderLinesProductCode
        '
        Me.DgcManualProductionOrderLinesProductCode.HeaderText = "Produto"
        Me.DgcManualProductionOrderLinesProductCode.Name = "DgcManualProductionOrderLinesProductCode"
        Me.DgcManualProductionOrderLinesProductCode.ReadOnly = True
        Me.DgcManualProductionOrderLinesProductCode.Width = 100
        '
        'DgcManualProductionOrderLinesDescription
        '
        Me.DgcManualProductionOrderLinesDescription.HeaderText = "Descrição"
        Me.DgcManualProductionOrderLinesDescription.Name = "DgcManualProductionOrderLinesDescription"
        Me.DgcManualProductionOrderLinesDescription.ReadOnly = True
        Me.DgcManualProductionOrderLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft101 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcManualProductionOrderLinesQuantity
        '
        CsSaft101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcManualProductionOrderLinesQuantity.DefaultCellStyle = CsSaft101
        Me.DgcManualProductionOrderLinesQuantity.HeaderText = "Quantidade"
        Me.DgcManualProductionOrderLinesQuantity.Name = "DgcManualProductionOrderLinesQuantity"
        Me.DgcManualProductionOrderLinesQuantity.ReadOnly = True
        Me.DgcManualProductionOrderLinesQuantity.Width = 75
        '
        'DgcManualProductionOrderLinesUnitOfMeasure
        '
        Me.DgcManualProductionOrderLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcManualProductionOrderLinesUnitOfMeasure.Name = "DgcManualProductionOrderLinesUnitOfMeasure"
        Me.DgcManualProductionOrderLinesUnitOfMeasure.ReadOnly = True
        Me.DgcManualProductionOrderLinesUnitOfMeasure.Width = 40
        Dim CsSaft102 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcManualProductionOrderLinesUnitPrice
        '
        CsSaft102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcManualProductionOrderLinesUnitPrice.DefaultCellStyle = CsSaft102
        Me.DgcManualProductionOrderLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcManualProductionOrderLinesUnitPrice.Name = "DgcManualProductionOrderLinesUnitPrice"
        Me.DgcManualProductionOrderLinesUnitPrice.ReadOnly = True
        Me.DgcManualProductionOrderLinesUnitPrice.Width = 90
        Dim CsSaft103 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcManualProductionOrderLinesValue
        '
        CsSaft103.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcManualProductionOrderLinesValue.DefaultCellStyle = CsSaft103
        Me.DgcManualProductionOrderLinesValue.HeaderText = "Valor"
        Me.DgcManualProductionOrderLinesValue.Name = "DgcManualProductionOrderLinesValue"
        Me.DgcManualProductionOrderLinesValue.ReadOnly = True
        Me.DgcManualProductionOrderLinesValue.Width = 90
        Dim CsSaft104 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcManualProductionOrderLinesVAT
        '
        CsSaft104.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcManualProductionOrderLinesVAT.DefaultCellStyle = CsSaft104
        Me.DgcManualProductionOrderLinesVAT.HeaderText = "IVA"
        Me.DgcManualProductionOrderLinesVAT.Name = "DgcManualProductionOrderLinesVAT"
        Me.DgcManualProductionOrderLinesVAT.ReadOnly = True
        Me.DgcManualProductionOrderLinesVAT.Width = 50
        '
        'DgvManualProductionOrdersLines
        '
        Me.DgvManualProductionOrdersLines.AllowUserToAddRows = False
        Me.DgvManualProductionOrdersLines.AllowUserToDeleteRows = False
        Me.DgvManualProductionOrdersLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvManualProductionOrdersLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcManualProductionOrderLinesLineNumber, Me.DgcManualProductionOrderLinesProductCode, Me.DgcManualProductionOrderLinesDescription, Me.DgcManualProductionOrderLinesQuantity, Me.DgcManualProductionOrderLinesUnitOfMeasure, Me.DgcManualProductionOrderLinesUnitPrice, Me.DgcManualProductionOrderLinesValue, Me.DgcManualProductionOrderLinesVAT})
        Me.DgvManualProductionOrdersLines.Name = "DgvManualProductionOrdersLines"
        Me.DgvManualProductionOrdersLines.ReadOnly = True
        Me.DgvManualProductionOrdersLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvManualProductionOrdersLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvManualProductionOrdersLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvManualProductionOrdersLines.Size = New System.Drawing.Size(1202, 211)
        '
        'DgcManualProductionOrdersCode
        '
        Me.DgcManualProductionOrdersCode.HeaderText = "Documento"
        Me.DgcManualProductionOrdersCode.Name = "DgcManualProductionOrdersCode"
        Me.DgcManualProductionOrdersCode.ReadOnly = True
        Me.DgcManualProductionOrdersCode.Width = 110
        '
        'DgcManualProductionOrdersWorkStatus
        '
        Me.DgcManualProductionOrdersWorkStatus.HeaderText = "Estado"
        Me.DgcManualProductionOrdersWorkStatus.Name = "DgcManualProductionOrdersWorkStatus"
        Me.DgcManualProductionOrdersWorkStatus.ReadOnly = True
        Me.DgcManualProductionOrdersWorkStatus.Width = 50
        '
        'DgcManualProductionOrdersInvoiceDate
        '
        Me.DgcManualProductionOrdersInvoiceDate.HeaderText = "Data"
        Me.DgcManualProductionOrdersInvoiceDate.Name = "DgcManualProductionOrdersInvoiceDate"
        Me.DgcManualProductionOrdersInvoiceDate.ReadOnly = True
        Me.DgcManualProductionOrdersInvoiceDate.Width = 80
        Dim CsSaft105 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcManualProductionOrdersCustomerId
        '
        CsSaft105.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcManualProductionOrdersCustomerId.DefaultCellStyle = CsSaft105
        Me.DgcManualProductionOrdersCustomerId.HeaderText = "Cliente"
        Me.DgcManualProductionOrdersCustomerId.Name = "DgcManualProductionOrdersCustomerId"
        Me.DgcManualProductionOrdersCustomerId.ReadOnly = True
        Me.DgcManualProductionOrdersCustomerId.Width = 70
        '
        'DgcManualProductionOrdersCustomerName
        '
        Me.DgcManualProductionOrdersCustomerName.HeaderText = "Nome"
        Me.DgcManualProductionOrdersCustomerName.Name = "DgcManualProductionOrdersCustomerName"
        Me.DgcManualProductionOrdersCustomerName.ReadOnly = True
        Me.DgcManualProductionOrdersCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft106 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcManualProductionOrdersTaxPayable
        '
        CsSaft106.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcManualProductionOrdersTaxPayable.DefaultCellStyle = CsSaft106
        Me.DgcManualProductionOrdersTaxPayable.HeaderText = "Imposto"
        Me.DgcManualProductionOrdersTaxPayable.Name = "DgcManualProductionOrdersTaxPayable"
        Me.DgcManualProductionOrdersTaxPayable.ReadOnly = True
        Me.DgcManualProductionOrdersTaxPayable.Width = 90
        Dim CsSaft107 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcManualProductionOrdersNetTotal
        '
        CsSaft107.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcManualProductionOrdersNetTotal.DefaultCellStyle = CsSaft107
        Me.DgcManualProductionOrdersNetTotal.HeaderText = "Total Líquido"
        Me.DgcManualProductionOrdersNetTotal.Name = "DgcManualProductionOrdersNetTotal"
        Me.DgcManualProductionOrdersNetTotal.ReadOnly = True
        Me.DgcManualProductionOrdersNetTotal.Width = 90
        Dim CsSaft108 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcManualProductionOrdersGrossTotal
        '
        CsSaft108.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcManualProductionOrdersGrossTotal.DefaultCellStyle = CsSaft108
        Me.DgcManualProductionOrdersGrossTotal.HeaderText = "Total"
        Me.DgcManualProductionOrdersGrossTotal.Name = "DgcManualProductionOrdersGrossTotal"
        Me.DgcManualProductionOrdersGrossTotal.ReadOnly = True
        Me.DgcManualProductionOrdersGrossTotal.Width = 90
        '
        'DgvManualProductionOrders
        '
        Me.DgvManualProductionOrders.AllowUserToAddRows = False
        Me.DgvManualProductionOrders.AllowUserToDeleteRows = False
        Me.DgvManualProductionOrders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvManualProductionOrders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcManualProductionOrdersCode, Me.DgcManualProductionOrdersWorkStatus, Me.DgcManualProductionOrdersInvoiceDate, Me.DgcManualProductionOrdersCustomerId, Me.DgcManualProductionOrdersCustomerName, Me.DgcManualProductionOrdersTaxPayable, Me.DgcManualProductionOrdersNetTotal, Me.DgcManualProductionOrdersGrossTotal})
        Me.DgvManualProductionOrders.Name = "DgvManualProductionOrders"
        Me.DgvManualProductionOrders.ReadOnly = True
        Me.DgvManualProductionOrders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvManualProductionOrders.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvManualProductionOrders.Location = New System.Drawing.Point(8, 33)
        Me.DgvManualProductionOrders.Size = New System.Drawing.Size(1202, 291)
        '
        'TbpManualProductionOrders
        '
        Me.TbpManualProductionOrders.Controls.Add(Me.LblManualProductionOrders)
        Me.TbpManualProductionOrders.Controls.Add(Me.LblManualProductionOrdersCount)
        Me.TbpManualProductionOrders.Controls.Add(Me.TxtManualProductionOrdersCount)
        Me.TbpManualProductionOrders.Controls.Add(Me.LblManualProductionOrdersTotalCredit)
        Me.TbpManualProductionOrders.Controls.Add(Me.TxtManualProductionOrdersTotalCredit)
        Me.TbpManualProductionOrders.Controls.Add(Me.DgvManualProductionOrdersLines)
        Me.TbpManualProductionOrders.Controls.Add(Me.DgvManualProductionOrders)
        Me.TbpManualProductionOrders.Location = New System.Drawing.Point(4, 22)
        Me.TbpManualProductionOrders.Name = "TbpManualProductionOrders"
        Me.TbpManualProductionOrders.Size = New System.Drawing.Size(1213, 544)
        Me.TbpManualProductionOrders.Text = "OM. Ordens de Produção Manuais"
        Me.TbpManualProductionOrders.UseVisualStyleBackColor = True
        '
        'LblConstructionGuides
        '
        Me.LblConstructionGuides.AutoSize = True
        Me.LblConstructionGuides.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConstructionGuides.Location = New System.Drawing.Point(5, 6)
        Me.LblConstructionGuides.Name = "LblConstructionGuides"
        Me.LblConstructionGuides.Text = "GO. Guias de Obra"
        '
        'LblConstructionGuidesCount
        '
        Me.LblConstructionGuidesCount.AutoSize = True
        Me.LblConstructionGuidesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblConstructionGuidesCount.Location = New System.Drawing.Point(838, 9)
        Me.LblConstructionGuidesCount.Name = "LblConstructionGuidesCount"
        Me.LblConstructionGuidesCount.Text = "#"
        '
        'TxtConstructionGuidesCount
        '
        Me.TxtConstructionGuidesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtConstructionGuidesCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtConstructionGuidesCount.Name = "TxtConstructionGuidesCount"
        Me.TxtConstructionGuidesCount.ReadOnly = True
        Me.TxtConstructionGuidesCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtConstructionGuidesCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblConstructionGuidesTotalCredit
        '
        Me.LblConstructionGuidesTotalCredit.AutoSize = True
        Me.LblConstructionGuidesTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblConstructionGuidesTotalCredit.Location = New System.Drawing.Point(1063, 9)
        Me.LblConstructionGuidesTotalCredit.Name = "LblConstructionGuidesTotalCredit"
        Me.LblConstructionGuidesTotalCredit.Text = "Crédito"
        '
        'TxtConstructionGuidesTotalCredit
        '
        Me.TxtConstructionGuidesTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtConstructionGuidesTotalCredit.Location = New System.Drawing.Point(1110, 6)
        Me.TxtConstructionGuidesTotalCredit.Name = "TxtConstructionGuidesTotalCredit"
        Me.TxtConstructionGuidesTotalCredit.ReadOnly = True
        Me.TxtConstructionGuidesTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtConstructionGuidesTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Dim CsSaft109 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcConstructionGuideLinesLineNumber
        '
        CsSaft109.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcConstructionGuideLinesLineNumber.DefaultCellStyle = CsSaft109
        Me.DgcConstructionGuideLinesLineNumber.HeaderText = "Linha"
        Me.DgcConstructionGuideLinesLineNumber.Name = "DgcConstructionGuideLinesLineNumber"
        Me.DgcConstructionGuideLinesLineNumber.ReadOnly = True
        Me.DgcConstructionGuideLinesLineNumber.Width = 40
        '
        'DgcConstructionGuideLinesProductCode
        '
        Me.DgcConstructionGuideLinesProductCode.HeaderText = "Produto"
        Me.DgcConstructionGuideLinesProductCode.Name = "DgcConstructionGuideLinesProductCode"
        Me.DgcConstructionGuideLinesProductCode.ReadOnly = True
        Me.DgcConstructionGuideLinesProductCode.Width = 100
        '
        'DgcConstructionGuideLinesDescription
        '
        Me.DgcConstructionGuideLinesDescription.HeaderText = "Descrição"
        Me.DgcConstructionGuideLinesDescription.Name = "DgcConstructionGuideLinesDescription"
        Me.DgcConstructionGuideLinesDescription.ReadOnly = True
        Me.DgcConstructionGuideLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft110 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcConstructionGuideLinesQuantity
        '
        CsSaft110.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcConstructionGuideLinesQuantity.DefaultCellStyle = CsSaft110
        Me.DgcConstructionGuideLinesQuantity.HeaderText = "Quantidade"
        Me.DgcConstructionGuideLinesQuantity.Name = "DgcConstructionGuideLinesQuantity"
        Me.DgcConstructionGuideLinesQuantity.ReadOnly = True
        Me.DgcConstructionGuideLinesQuantity.Width = 75
        '
        'DgcConstructionGuideLinesUnitOfMeasure
        '
        Me.DgcConstructionGuideLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcConstructionGuideLinesUnitOfMeasure.Name = "DgcConstructionGuideLinesUnitOfMeasure"
        Me.DgcConstructionGuideLinesUnitOfMeasure.ReadOnly = True
        Me.DgcConstructionGuideLinesUnitOfMeasure.Width = 40
        Dim CsSaft111 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcConstructionGuideLinesUnitPrice
        '
        CsSaft111.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcConstructionGuideLinesUnitPrice.DefaultCellStyle = CsSaft111
        Me.DgcConstructionGuideLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcConstructionGuideLinesUnitPrice.Name = "DgcConstructionGuideLinesUnitPrice"
        Me.DgcConstructionGuideLinesUnitPrice.ReadOnly = True
        Me.DgcConstructionGuideLinesUnitPrice.Width = 90
        Dim CsSaft112 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcConstructionGuideLinesValue
        '
        CsSaft112.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcConstructionGuideLinesValue.DefaultCellStyle = CsSaft112
        Me.DgcConstructionGuideLinesValue.HeaderText = "Valor"
        Me.DgcConstructionGuideLinesValue.Name = "DgcConstructionGuideLinesValue"
        Me.DgcConstructionGuideLinesValue.ReadOnly = True
        Me.DgcConstructionGuideLinesValue.Width = 90
        Dim CsSaft113 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcConstructionGuideLinesVAT
        '
        CsSaft113.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcConstructionGuideLinesVAT.DefaultCellStyle = CsSaft113
        Me.DgcConstructionGuideLinesVAT.HeaderText = "IVA"
        Me.DgcConstructionGuideLinesVAT.Name = "DgcConstructionGuideLinesVAT"
        Me.DgcConstructionGuideLinesVAT.ReadOnly = True
        Me.DgcConstructionGuideLinesVAT.Width = 50
        '
        'DgvConstructionGuidesLines
        '
        Me.DgvConstructionGuidesLines.AllowUserToAddRows = False
        Me.DgvConstructionGuidesLines.AllowUserToDeleteRows = False
        Me.DgvConstructionGuidesLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvConstructionGuidesLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcConstructionGuideLinesLineNumber, Me.DgcConstructionGuideLinesProductCode, Me.DgcConstructionGuideLinesDescription, Me.DgcConstructionGuideLinesQuantity, Me.DgcConstructionGuideLinesUnitOfMeasure, Me.DgcConstructionGuideLinesUnitPrice, Me.DgcConstructionGuideLinesValue, Me.DgcConstructionGuideLinesVAT})
        Me.DgvConstructionGuidesLines.Name = "DgvConstructionGuidesLines"
        Me.DgvConstructionGuidesLines.ReadOnly = True
        Me.DgvConstructionGuidesLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvConstructionGuidesLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvConstructionGuidesLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvConstructionGuidesLines.Size = New System.Drawing.Size(1202, 211)
        '
        'DgcConstructionGuidesCode
        '
        Me.DgcConstructionGuidesCode.HeaderText = "Documento"
        Me.DgcConstructionGuidesCode.Name = "DgcConstructionGuidesCode"
        Me.DgcConstructionGuidesCode.ReadOnly = True
        Me.DgcConstructionGuidesCode.Width = 110
        '
        'DgcConstructionGuidesWorkStatus
        '
        Me.DgcConstructionGuidesWorkStatus.HeaderText = "Estado"
        Me.DgcConstructionGuidesWorkStatus.Name = "DgcConstructionGuidesWorkStatus"
        Me.DgcConstructionGuidesWorkStatus.ReadOnly = True
        Me.DgcConstructionGuidesWorkStatus.Width = 50
        '
        'DgcConstructionGuidesInvoiceDate
        '
        Me.DgcConstructionGuidesInvoiceDate.HeaderText = "Data"
        Me.DgcConstructionGuidesInvoiceDate.Name = "DgcConstructionGuidesInvoiceDate"
        Me.DgcConstructionGuidesInvoiceDate.ReadOnly = True
        Me.DgcConstructionGuidesInvoiceDate.Width = 80
        Dim CsSaft114 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcConstructionGuidesCustomerId
        '
        CsSaft114.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcConstructionGuidesCustomerId.DefaultCellStyle = CsSaft114
        Me.DgcConstructionGuidesCustomerId.HeaderText = "Cliente"
        Me.DgcConstructionGuidesCustomerId.Name = "DgcConstructionGuidesCustomerId"
        Me.DgcConstructionGuidesCustomerId.ReadOnly = True
        Me.DgcConstructionGuidesCustomerId.Width = 70
        '
        'DgcConstructionGuidesCustomerName
        '
        Me.DgcConstructionGuidesCustomerName.HeaderText = "Nome"
        Me.DgcConstructionGuidesCustomerName.Name = "DgcConstructionGuidesCustomerName"
        Me.DgcConstructionGuidesCustomerName.ReadOnly = True
        Me.DgcConstructionGuidesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft115 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcConstructionGuidesTaxPayable
        '
        CsSaft115.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcConstructionGuidesTaxPayable.DefaultCellStyle = CsSaft115
        Me.DgcConstructionGuidesTaxPayable.HeaderText = "Imposto"
        Me.DgcConstructionGuidesTaxPayable.Name = "DgcConstructionGuidesTaxPayable"
        Me.DgcConstructionGuidesTaxPayable.ReadOnly = True
        Me.DgcConstructionGuidesTaxPayable.Width = 90
        Dim CsSaft116 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcConstructionGuidesNetTotal
        '
        CsSaft116.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcConstructionGuidesNetTotal.DefaultCellStyle = CsSaft116
        Me.DgcConstructionGuidesNetTotal.HeaderText = "Total Líquido"
        Me.DgcConstructionGuidesNetTotal.Name = "DgcConstructionGuidesNetTotal"
        Me.DgcConstructionGuidesNetTotal.ReadOnly = True
        Me.DgcConstructionGuidesNetTotal.Width = 90
        Dim CsSaft117 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcConstructionGuidesGrossTotal
        '
        CsSaft117.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcConstructionGuidesGrossTotal.DefaultCellStyle = CsSaft117
        Me.DgcConstructionGuidesGrossTotal.HeaderText = "Total"
        Me.DgcConstructionGuidesGrossTotal.Name = "DgcConstructionGuidesGrossTotal"
        Me.DgcConstructionGuidesGrossTotal.ReadOnly = True
        Me.DgcConstructionGuidesGrossTotal.Width = 90
        '
        'DgvConstructionGuides
        '
        Me.DgvConstructionGuides.AllowUserToAddRows = False
        Me.DgvConstructionGuides.AllowUserToDeleteRows = False
        Me.DgvConstructionGuides.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvConstructionGuides.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcConstructionGuidesCode, Me.DgcConstructionGuidesWorkStatus, Me.DgcConstructionGuidesInvoiceDate, Me.DgcConstructionGuidesCustomerId, Me.DgcConstructionGuidesCustomerName, Me.DgcConstructionGuidesTaxPayable, Me.DgcConstructionGuidesNetTotal, Me.DgcConstructionGuidesGrossTotal})
        Me.DgvConstructionGuides.Name = "DgvConstructionGuides"
        Me.DgvConstructionGuides.ReadOnly = True
        Me.DgvConstructionGuides.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvConstructionGuides.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvConstructionGuides.Location = New System.Drawing.Point(8, 33)
        Me.DgvConstructionGuides.Size = New System.Drawing.Size(1202, 291)
        '
        'TbpConstructionGuides
        '
        Me.TbpConstructionGuides.Controls.Add(Me.LblConstructionGuides)
        Me.TbpConstructionGuides.Controls.Add(Me.LblConstructionGuidesCount)
        Me.TbpConstructionGuides.Controls.Add(Me.TxtConstructionGuidesCount)
        Me.TbpConstructionGuides.Controls.Add(Me.LblConstructionGuidesTotalCredit)
        Me.TbpConstructionGuides.Controls.Add(Me.TxtConstructionGuidesTotalCredit)
        Me.TbpConstructionGuides.Controls.Add(Me.DgvConstructionGuidesLines)
        Me.TbpConstructionGuides.Controls.Add(Me.DgvConstructionGuides)
        Me.TbpConstructionGuides.Location = New System.Drawing.Point(4, 22)
        Me.TbpConstructionGuides.Name = "TbpConstructionGuides"
        Me.TbpConstructionGuides.Size = New System.Drawing.Size(1213, 544)
        Me.TbpConstructionGuides.Text = "GO. Guias de Obra"
        Me.TbpConstructionGuides.UseVisualStyleBackColor = True
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'LblPaymentsVAT
        '
        Me.LblPaymentsVAT.AutoSize = True
        Me.LblPaymentsVAT.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaymentsVAT.Location = New System.Drawing.Point(5, 6)
        Me.LblPaymentsVAT.Name = "LblPaymentsVAT"
        Me.LblPaymentsVAT.Text = "RG. Recibos (IVA de Caixa)"
        '
        'LblPaymentsVATCount
        '
        Me.LblPaymentsVATCount.AutoSize = True
        Me.LblPaymentsVATCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPaymentsVATCount.Location = New System.Drawing.Point(838, 9)
        Me.LblPaymentsVATCount.Name = "LblPaymentsVATCount"
        Me.LblPaymentsVATCount.Text = "#"
        '
        'TxtPaymentsVATCount
        '
        Me.TxtPaymentsVATCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaymentsVATCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtPaymentsVATCount.Name = "TxtPaymentsVATCount"
        Me.TxtPaymentsVATCount.ReadOnly = True
        Me.TxtPaymentsVATCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtPaymentsVATCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPaymentsVATTotalDebit
        '
        Me.LblPaymentsVATTotalDebit.AutoSize = True
        Me.LblPaymentsVATTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPaymentsVATTotalDebit.Location = New System.Drawing.Point(917, 9)
        Me.LblPaymentsVATTotalDebit.Name = "LblPaymentsVATTotalDebit"
        Me.LblPaymentsVATTotalDebit.Text = "Débito"
        '
        'TxtPaymentsVATTotalDebit
        '
        Me.TxtPaymentsVATTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaymentsVATTotalDebit.Location = New System.Drawing.Point(960, 6)
        Me.TxtPaymentsVATTotalDebit.Name = "TxtPaymentsVATTotalDebit"
        Me.TxtPaymentsVATTotalDebit.ReadOnly = True
        Me.TxtPaymentsVATTotalDebit.Size = New System.Drawing.Size(97, 21)
        Me.TxtPaymentsVATTotalDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPaymentsVATTotalCredit
        '
        Me.LblPaymentsVATTotalCredit.AutoSize = True
        Me.LblPaymentsVATTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPaymentsVATTotalCredit.Location = New System.Drawing.Point(1063, 9)
        Me.LblPaymentsVATTotalCredit.Name = "LblPaymentsVATTotalCredit"
        Me.LblPaymentsVATTotalCredit.Text = "Crédito"
        '
        'TxtPaymentsVATTotalCredit
        '
        Me.TxtPaymentsVATTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaymentsVATTotalCredit.Location = New System.Drawing.Point(1110, 6)
        Me.TxtPaymentsVATTotalCredit.Name = "TxtPaymentsVATTotalCredit"
        Me.TxtPaymentsVATTotalCredit.ReadOnly = True
        Me.TxtPaymentsVATTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtPaymentsVATTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Dim CsSaft118 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsVATLinesLineNumber
        '
        CsSaft118.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsVATLinesLineNumber.DefaultCellStyle = CsSaft118
        Me.DgcPaymentsVATLinesLineNumber.HeaderText = "Linha"
        Me.DgcPaymentsVATLinesLineNumber.Name = "DgcPaymentsVATLinesLineNumber"
        Me.DgcPaymentsVATLinesLineNumber.ReadOnly = True
        Me.DgcPaymentsVATLinesLineNumber.Width = 40
        '
        'DgcPaymentsVATLinesDocumentCode
        '
        Me.DgcPaymentsVATLinesDocumentCode.HeaderText = "Documento"
        Me.DgcPaymentsVATLinesDocumentCode.Name = "DgcPaymentsVATLinesDocumentCode"
        Me.DgcPaymentsVATLinesDocumentCode.ReadOnly = True
        Me.DgcPaymentsVATLinesDocumentCode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft119 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsVATLinesDebit
        '
        CsSaft119.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsVATLinesDebit.DefaultCellStyle = CsSaft119
        Me.DgcPaymentsVATLinesDebit.HeaderText = "Débito"
        Me.DgcPaymentsVATLinesDebit.Name = "DgcPaymentsVATLinesDebit"
        Me.DgcPaymentsVATLinesDebit.ReadOnly = True
        Me.DgcPaymentsVATLinesDebit.Width = 90
        Dim CsSaft120 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsVATLinesCredit
        '
        CsSaft120.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsVATLinesCredit.DefaultCellStyle = CsSaft120
        Me.DgcPaymentsVATLinesCredit.HeaderText = "Crédito"
        Me.DgcPaymentsVATLinesCredit.Name = "DgcPaymentsVATLinesCredit"
        Me.DgcPaymentsVATLinesCredit.ReadOnly = True
        Me.DgcPaymentsVATLinesCredit.Width = 90
        Dim CsSaft121 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsVATLinesVAT
        '
        CsSaft121.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsVATLinesVAT.DefaultCellStyle = CsSaft121
        Me.DgcPaymentsVATLinesVAT.HeaderText = "IVA"
        Me.DgcPaymentsVATLinesVAT.Name = "DgcPaymentsVATLinesVAT"
        Me.DgcPaymentsVATLinesVAT.ReadOnly = True
        Me.DgcPaymentsVATLinesVAT.Width = 50
        '
        'DgvPaymentsVATLines
        '
        Me.DgvPaymentsVATLines.AllowUserToAddRows = False
        Me.DgvPaymentsVATLines.AllowUserToDeleteRows = False
        Me.DgvPaymentsVATLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPaymentsVATLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcPaymentsVATLinesLineNumber, Me.DgcPaymentsVATLinesDocumentCode, Me.DgcPaymentsVATLinesDebit, Me.DgcPaymentsVATLinesCredit, Me.DgcPaymentsVATLinesVAT})
        Me.DgvPaymentsVATLines.Name = "DgvPaymentsVATLines"
        Me.DgvPaymentsVATLines.ReadOnly = True
        Me.DgvPaymentsVATLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPaymentsVATLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvPaymentsVATLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvPaymentsVATLines.Size = New System.Drawing.Size(1202, 211)
        '
        'DgcPaymentsVATCode
        '
        Me.DgcPaymentsVATCode.HeaderText = "Documento"
        Me.DgcPaymentsVATCode.Name = "DgcPaymentsVATCode"
        Me.DgcPaymentsVATCode.ReadOnly = True
        Me.DgcPaymentsVATCode.Width = 110
        '
        'DgcPaymentsVATPaymentStatus
        '
        Me.DgcPaymentsVATPaymentStatus.HeaderText = "Estado"
        Me.DgcPaymentsVATPaymentStatus.Name = "DgcPaymentsVATPaymentStatus"
        Me.DgcPaymentsVATPaymentStatus.ReadOnly = True
        Me.DgcPaymentsVATPaymentStatus.Width = 50
        '
        'DgcPaymentsVATTransactionDate
        '
        Me.DgcPaymentsVATTransactionDate.HeaderText = "Data"
        Me.DgcPaymentsVATTransactionDate.Name = "DgcPaymentsVATTransactionDate"
        Me.DgcPaymentsVATTransactionDate.ReadOnly = True
        Me.DgcPaymentsVATTransactionDate.Width = 80
        Dim CsSaft122 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsVATCustomerId
        '
        CsSaft122.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsVATCustomerId.DefaultCellStyle = CsSaft122
        Me.DgcPaymentsVATCustomerId.HeaderText = "Cliente"
        Me.DgcPaymentsVATCustomerId.Name = "DgcPaymentsVATCustomerId"
        Me.DgcPaymentsVATCustomerId.ReadOnly = True
        Me.DgcPaymentsVATCustomerId.Width = 70
        '
        'DgcPaymentsVATCustomerName
        '
        Me.DgcPaymentsVATCustomerName.HeaderText = "Nome"
        Me.DgcPaymentsVATCustomerName.Name = "DgcPaymentsVATCustomerName"
        Me.DgcPaymentsVATCustomerName.ReadOnly = True
        Me.DgcPaymentsVATCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft123 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsVATTaxPayable
        '
        CsSaft123.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsVATTaxPayable.DefaultCellStyle = CsSaft123
        Me.DgcPaymentsVATTaxPayable.HeaderText = "Imposto"
        Me.DgcPaymentsVATTaxPayable.Name = "DgcPaymentsVATTaxPayable"
        Me.DgcPaymentsVATTaxPayable.ReadOnly = True
        Me.DgcPaymentsVATTaxPayable.Width = 90
        Dim CsSaft124 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsVATNetTotal
        '
        CsSaft124.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsVATNetTotal.DefaultCellStyle = CsSaft124
        Me.DgcPaymentsVATNetTotal.HeaderText = "Total Líquido"
        Me.DgcPaymentsVATNetTotal.Name = "DgcPaymentsVATNetTotal"
        Me.DgcPaymentsVATNetTotal.ReadOnly = True
        Me.DgcPaymentsVATNetTotal.Width = 90
        Dim CsSaft125 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsVATGrossTotal
        '
        CsSaft125.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsVATGrossTotal.DefaultCellStyle = CsSaft125
        Me.DgcPaymentsVATGrossTotal.HeaderText = "Total"
        Me.DgcPaymentsVATGrossTotal.Name = "DgcPaymentsVATGrossTotal"
        Me.DgcPaymentsVATGrossTotal.ReadOnly = True
        Me.DgcPaymentsVATGrossTotal.Width = 90
        '
        'DgvPaymentsVAT
        '
        Me.DgvPaymentsVAT.AllowUserToAddRows = False
        Me.DgvPaymentsVAT.AllowUserToDeleteRows = False
        Me.DgvPaymentsVAT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPaymentsVAT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcPaymentsVATCode, Me.DgcPaymentsVATPaymentStatus, Me.DgcPaymentsVATTransactionDate, Me.DgcPaymentsVATCustomerId, Me.DgcPaymentsVATCustomerName, Me.DgcPaymentsVATTaxPayable, Me.DgcPaymentsVATNetTotal, Me.DgcPaymentsVATGrossTotal})
        Me.DgvPaymentsVAT.Name = "DgvPaymentsVAT"
        Me.DgvPaymentsVAT.ReadOnly = True
        Me.DgvPaymentsVAT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPaymentsVAT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvPaymentsVAT.Location = New System.Drawing.Point(8, 33)
        Me.DgvPaymentsVAT.Size = New System.Drawing.Size(1202, 291)
        '
        'TbpPaymentsVAT
        '
        Me.TbpPaymentsVAT.Controls.Add(Me.LblPaymentsVAT)
        Me.TbpPaymentsVAT.Controls.Add(Me.LblPaymentsVATCount)
        Me.TbpPaymentsVAT.Controls.Add(Me.TxtPaymentsVATCount)
        Me.TbpPaymentsVAT.Controls.Add(Me.LblPaymentsVATTotalDebit)
        Me.TbpPaymentsVAT.Controls.Add(Me.TxtPaymentsVATTotalDebit)
        Me.TbpPaymentsVAT.Controls.Add(Me.LblPaymentsVATTotalCredit)
        Me.TbpPaymentsVAT.Controls.Add(Me.TxtPaymentsVATTotalCredit)
        Me.TbpPaymentsVAT.Controls.Add(Me.DgvPaymentsVATLines)
        Me.TbpPaymentsVAT.Controls.Add(Me.DgvPaymentsVAT)
        Me.TbpPaymentsVAT.Location = New System.Drawing.Point(4, 22)
        Me.TbpPaymentsVAT.Name = "TbpPaymentsVAT"
        Me.TbpPaymentsVAT.Size = New System.Drawing.Size(1213, 544)
        Me.TbpPaymentsVAT.Text = "RG. Recibos (IVA de Caixa)"
        Me.TbpPaymentsVAT.UseVisualStyleBackColor = True
        '
        'LblPaymentsOther
        '
        Me.LblPaymentsOther.AutoSize = True
        Me.LblPaymentsOther.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPaymentsOther.Location = New System.Drawing.Point(5, 6)
        Me.LblPaymentsOther.Name = "LblPaymentsOther"
        Me.LblPaymentsOther.Text = "RC. Outros Recibos"
        '
        'LblPaymentsOtherCount
        '
        Me.LblPaymentsOtherCount.AutoSize = True
        Me.LblPaymentsOtherCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPaymentsOtherCount.Location = New System.Drawing.Point(838, 9)
        Me.LblPaymentsOtherCount.Name = "LblPaymentsOtherCount"
        Me.LblPaymentsOtherCount.Text = "#"
        '
        'TxtPaymentsOtherCount
        '
        Me.TxtPaymentsOtherCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaymentsOtherCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtPaymentsOtherCount.Name = "TxtPaymentsOtherCount"
        Me.TxtPaymentsOtherCount.ReadOnly = True
        Me.TxtPaymentsOtherCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtPaymentsOtherCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPaymentsOtherTotalDebit
        '
        Me.LblPaymentsOtherTotalDebit.AutoSize = True
        Me.LblPaymentsOtherTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPaymentsOtherTotalDebit.Location = New System.Drawing.Point(917, 9)
        Me.LblPaymentsOtherTotalDebit.Name = "LblPaymentsOtherTotalDebit"
        Me.LblPaymentsOtherTotalDebit.Text = "Débito"
        '
        'TxtPaymentsOtherTotalDebit
        '
        Me.TxtPaymentsOtherTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaymentsOtherTotalDebit.Location = New System.Drawing.Point(960, 6)
        Me.TxtPaymentsOtherTotalDebit.Name = "TxtPaymentsOtherTotalDebit"
        Me.TxtPaymentsOtherTotalDebit.ReadOnly = True
        Me.TxtPaymentsOtherTotalDebit.Size = New System.Drawing.Size(97, 21)
        Me.TxtPaymentsOtherTotalDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPaymentsOtherTotalCredit
        '
        Me.LblPaymentsOtherTotalCredit.AutoSize = True
        Me.LblPaymentsOtherTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPaymentsOtherTotalCredit.Location = New System.Drawing.Point(1063, 9)
        Me.LblPaymentsOtherTotalCredit.Name = "LblPaymentsOtherTotalCredit"
        Me.LblPaymentsOtherTotalCredit.Text = "Crédito"
        '
        'TxtPaymentsOtherTotalCredit
        '
        Me.TxtPaymentsOtherTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaymentsOtherTotalCredit.Location = New System.Drawing.Point(1110, 6)
        Me.TxtPaymentsOtherTotalCredit.Name = "TxtPaymentsOtherTotalCredit"
        Me.TxtPaymentsOtherTotalCredit.ReadOnly = True
        Me.TxtPaymentsOtherTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtPaymentsOtherTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Dim CsSaft126 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsOtherLinesLineNumber
        '
        CsSaft126.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsOtherLinesLineNumber.DefaultCellStyle = CsSaft126
        Me.DgcPaymentsOtherLinesLineNumber.HeaderText = "Linha"
        Me.DgcPaymentsOtherLinesLineNumber.Name = "DgcPaymentsOtherLinesLineNumber"
        Me.DgcPaymentsOtherLinesLineNumber.ReadOnly = True
        Me.DgcPaymentsOtherLinesLineNumber.Width = 40
        '
        'DgcPaymentsOtherLinesDocumentCode
        '
        Me.DgcPaymentsOtherLinesDocumentCode.HeaderText = "Documento"
        Me.DgcPaymentsOtherLinesDocumentCode.Name = "DgcPaymentsOtherLinesDocumentCode"
        Me.DgcPaymentsOtherLinesDocumentCode.ReadOnly = True
        Me.DgcPaymentsOtherLinesDocumentCode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft127 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsOtherLinesDebit
        '
        CsSaft127.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsOtherLinesDebit.DefaultCellStyle = CsSaft127
        Me.DgcPaymentsOtherLinesDebit.HeaderText = "Débito"
        Me.DgcPaymentsOtherLinesDebit.Name = "DgcPaymentsOtherLinesDebit"
        Me.DgcPaymentsOtherLinesDebit.ReadOnly = True
        Me.DgcPaymentsOtherLinesDebit.Width = 90
        Dim CsSaft128 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsOtherLinesCredit
        '
        CsSaft128.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsOtherLinesCredit.DefaultCellStyle = CsSaft128
        Me.DgcPaymentsOtherLinesCredit.HeaderText = "Crédito"
        Me.DgcPaymentsOtherLinesCredit.Name = "DgcPaymentsOtherLinesCredit"
        Me.DgcPaymentsOtherLinesCredit.ReadOnly = True
        Me.DgcPaymentsOtherLinesCredit.Width = 90
        Dim CsSaft129 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsOtherLinesVAT
        '
        CsSaft129.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsOtherLinesVAT.DefaultCellStyle = CsSaft129
        Me.DgcPaymentsOtherLinesVAT.HeaderText = "IVA"
        Me.DgcPaymentsOtherLinesVAT.Name = "DgcPaymentsOtherLinesVAT"
        Me.DgcPaymentsOtherLinesVAT.ReadOnly = True
        Me.DgcPaymentsOtherLinesVAT.Width = 50
        '
        'DgvPaymentsOtherLines
        '
        Me.DgvPaymentsOtherLines.AllowUserToAddRows = False
        Me.DgvPaymentsOtherLines.AllowUserToDeleteRows = False
        Me.DgvPaymentsOtherLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPaymentsOtherLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcPaymentsOtherLinesLineNumber, Me.DgcPaymentsOtherLinesDocumentCode, Me.DgcPaymentsOtherLinesDebit, Me.DgcPaymentsOtherLinesCredit, Me.DgcPaymentsOtherLinesVAT})
        Me.DgvPaymentsOtherLines.Name = "DgvPaymentsOtherLines"
        Me.DgvPaymentsOtherLines.ReadOnly = True
        Me.DgvPaymentsOtherLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPaymentsOtherLines.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvPaymentsOtherLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvPaymentsOtherLines.Size = New System.Drawing.Size(1202, 211)
        '
        'DgcPaymentsOtherCode
        '
        Me.DgcPaymentsOtherCode.HeaderText = "Documento"
        Me.DgcPaymentsOtherCode.Name = "DgcPaymentsOtherCode"
        Me.DgcPaymentsOtherCode.ReadOnly = True
        Me.DgcPaymentsOtherCode.Width = 110
        '
        'DgcPaymentsOtherPaymentStatus
        '
        Me.DgcPaymentsOtherPaymentStatus.HeaderText = "Estado"
        Me.DgcPaymentsOtherPaymentStatus.Name = "DgcPaymentsOtherPaymentStatus"
        Me.DgcPaymentsOtherPaymentStatus.ReadOnly = True
        Me.DgcPaymentsOtherPaymentStatus.Width = 50
        '
        'DgcPaymentsOtherTransactionDate
        '
        Me.DgcPaymentsOtherTransactionDate.HeaderText = "Data"
        Me.DgcPaymentsOtherTransactionDate.Name = "DgcPaymentsOtherTransactionDate"
        Me.DgcPaymentsOtherTransactionDate.ReadOnly = True
        Me.DgcPaymentsOtherTransactionDate.Width = 80
        Dim CsSaft130 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsOtherCustomerId
        '
        CsSaft130.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsOtherCustomerId.DefaultCellStyle = CsSaft130
        Me.DgcPaymentsOtherCustomerId.HeaderText = "Cliente"
        Me.DgcPaymentsOtherCustomerId.Name = "DgcPaymentsOtherCustomerId"
        Me.DgcPaymentsOtherCustomerId.ReadOnly = True
        Me.DgcPaymentsOtherCustomerId.Width = 70
        '
        'DgcPaymentsOtherCustomerName
        '
        Me.DgcPaymentsOtherCustomerName.HeaderText = "Nome"
        Me.DgcPaymentsOtherCustomerName.Name = "DgcPaymentsOtherCustomerName"
        Me.DgcPaymentsOtherCustomerName.ReadOnly = True
        Me.DgcPaymentsOtherCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Dim CsSaft131 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsOtherTaxPayable
        '
        CsSaft131.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsOtherTaxPayable.DefaultCellStyle = CsSaft131
        Me.DgcPaymentsOtherTaxPayable.HeaderText = "Imposto"
        Me.DgcPaymentsOtherTaxPayable.Name = "DgcPaymentsOtherTaxPayable"
        Me.DgcPaymentsOtherTaxPayable.ReadOnly = True
        Me.DgcPaymentsOtherTaxPayable.Width = 90
        Dim CsSaft132 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsOtherNetTotal
        '
        CsSaft132.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsOtherNetTotal.DefaultCellStyle = CsSaft132
        Me.DgcPaymentsOtherNetTotal.HeaderText = "Total Líquido"
        Me.DgcPaymentsOtherNetTotal.Name = "DgcPaymentsOtherNetTotal"
        Me.DgcPaymentsOtherNetTotal.ReadOnly = True
        Me.DgcPaymentsOtherNetTotal.Width = 90
        Dim CsSaft133 As New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DgcPaymentsOtherGrossTotal
        '
        CsSaft133.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcPaymentsOtherGrossTotal.DefaultCellStyle = CsSaft133
        Me.DgcPaymentsOtherGrossTotal.HeaderText = "Total"
        Me.DgcPaymentsOtherGrossTotal.Name = "DgcPaymentsOtherGrossTotal"
        Me.DgcPaymentsOtherGrossTotal.ReadOnly = True
        Me.DgcPaymentsOtherGrossTotal.Width = 90
        '
        'DgvPaymentsOther
        '
        Me.DgvPaymentsOther.AllowUserToAddRows = False
        Me.DgvPaymentsOther.AllowUserToDeleteRows = False
        Me.DgvPaymentsOther.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPaymentsOther.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcPaymentsOtherCode, Me.DgcPaymentsOtherPaymentStatus, Me.DgcPaymentsOtherTransactionDate, Me.DgcPaymentsOtherCustomerId, Me.DgcPaymentsOtherCustomerName, Me.DgcPaymentsOtherTaxPayable, Me.DgcPaymentsOtherNetTotal, Me.DgcPaymentsOtherGrossTotal})
        Me.DgvPaymentsOther.Name = "DgvPaymentsOther"
        Me.DgvPaymentsOther.ReadOnly = True
        Me.DgvPaymentsOther.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvPaymentsOther.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvPaymentsOther.Location = New System.Drawing.Point(8, 33)
        Me.DgvPaymentsOther.Size = New System.Drawing.Size(1202, 291)
        '
        'TbpPaymentsOther
        '
        Me.TbpPaymentsOther.Controls.Add(Me.LblPaymentsOther)
        Me.TbpPaymentsOther.Controls.Add(Me.LblPaymentsOtherCount)
        Me.TbpPaymentsOther.Controls.Add(Me.TxtPaymentsOtherCount)
        Me.TbpPaymentsOther.Controls.Add(Me.LblPaymentsOtherTotalDebit)
        Me.TbpPaymentsOther.Controls.Add(Me.TxtPaymentsOtherTotalDebit)
        Me.TbpPaymentsOther.Controls.Add(Me.LblPaymentsOtherTotalCredit)
        Me.TbpPaymentsOther.Controls.Add(Me.TxtPaymentsOtherTotalCredit)
        Me.TbpPaymentsOther.Controls.Add(Me.DgvPaymentsOtherLines)
        Me.TbpPaymentsOther.Controls.Add(Me.DgvPaymentsOther)
        Me.TbpPaymentsOther.Location = New System.Drawing.Point(4, 22)
        Me.TbpPaymentsOther.Name = "TbpPaymentsOther"
        Me.TbpPaymentsOther.Size = New System.Drawing.Size(1213, 544)
        Me.TbpPaymentsOther.Text = "RC. Outros Recibos"
        Me.TbpPaymentsOther.UseVisualStyleBackColor = True
        '
        'LblPayments
        '
        Me.LblPayments.AutoSize = True
        Me.LblPayments.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPayments.Location = New System.Drawing.Point(5, 6)
        Me.LblPayments.Name = "LblPayments"
        Me.LblPayments.Text = "4.4 Documentos de Recibos"
        '
        'LblPaymentsCount
        '
        Me.LblPaymentsCount.AutoSize = True
        Me.LblPaymentsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPaymentsCount.Location = New System.Drawing.Point(838, 9)
        Me.LblPaymentsCount.Name = "LblPaymentsCount"
        Me.LblPaymentsCount.Text = "#"
        '
        'TxtPaymentsCount
        '
        Me.TxtPaymentsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaymentsCount.Location = New System.Drawing.Point(858, 6)
        Me.TxtPaymentsCount.Name = "TxtPaymentsCount"
        Me.TxtPaymentsCount.ReadOnly = True
        Me.TxtPaymentsCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtPaymentsCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPaymentsTotalDebit
        '
        Me.LblPaymentsTotalDebit.AutoSize = True
        Me.LblPaymentsTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPaymentsTotalDebit.Location = New System.Drawing.Point(917, 9)
        Me.LblPaymentsTotalDebit.Name = "LblPaymentsTotalDebit"
        Me.LblPaymentsTotalDebit.Text = "Débito"
        '
        'TxtPaymentsTotalDebit
        '
        Me.TxtPaymentsTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaymentsTotalDebit.Location = New System.Drawing.Point(960, 6)
        Me.TxtPaymentsTotalDebit.Name = "TxtPaymentsTotalDebit"
        Me.TxtPaymentsTotalDebit.ReadOnly = True
        Me.TxtPaymentsTotalDebit.Size = New System.Drawing.Size(97, 21)
        Me.TxtPaymentsTotalDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblPaymentsTotalCredit
        '
        Me.LblPaymentsTotalCredit.AutoSize = True
        Me.LblPaymentsTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPaymentsTotalCredit.Location = New System.Drawing.Point(1063, 9)
        Me.LblPaymentsTotalCredit.Name = "LblPaymentsTotalCredit"
        Me.LblPaymentsTotalCredit.Text = "Crédito"
        '
        'TxtPaymentsTotalCredit
        '
        Me.TxtPaymentsTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPaymentsTotalCredit.Location = New System.Drawing.Point(1110, 6)
        Me.TxtPaymentsTotalCredit.Name = "TxtPaymentsTotalCredit"
        Me.TxtPaymentsTotalCredit.ReadOnly = True
        Me.TxtPaymentsTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtPaymentsTotalCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TbcDataPayments
        '
        Me.TbcDataPayments.Controls.Add(Me.TbpPaymentsVAT)
        Me.TbcDataPayments.Controls.Add(Me.TbpPaymentsOther)
        Me.TbcDataPayments.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TbcDataPayments.Location = New System.Drawing.Point(6, 33)
        Me.TbcDataPayments.Name = "TbcDataPayments"
        Me.TbcDataPayments.SelectedIndex = 0
        Me.TbcDataPayments.Size = New System.Drawing.Size(1221, 570)
        '
        'TbpPayments
        '
        Me.TbpPayments.Controls.Add(Me.LblPayments)
        Me.TbpPayments.Controls.Add(Me.LblPaymentsCount)
        Me.TbpPayments.Controls.Add(Me.TxtPaymentsCount)
        Me.TbpPayments.Controls.Add(Me.LblPaymentsTotalDebit)
        Me.TbpPayments.Controls.Add(Me.TxtPaymentsTotalDebit)
        Me.TbpPayments.Controls.Add(Me.LblPaymentsTotalCredit)
        Me.TbpPayments.Controls.Add(Me.TxtPaymentsTotalCredit)
        Me.TbpPayments.Controls.Add(Me.TbcDataPayments)
        Me.TbpPayments.Location = New System.Drawing.Point(4, 22)
        Me.TbpPayments.Name = "TbpPayments"
        Me.TbpPayments.Size = New System.Drawing.Size(1232, 606)
        Me.TbpPayments.Text = "4.4 Documentos de Recibos"
        Me.TbpPayments.UseVisualStyleBackColor = True
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.DefaultExt = "xml"
        Me.SaveFileDialog.Filter = "xml files (*.xml)|*.xml"
    End Sub

End Class
