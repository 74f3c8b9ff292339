Partial Class FrmSaft10401
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DgvDownPaymentInvoicesLines.TabIndex = 5
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgcDownPaymentInvoiceLineLinesNumber.DefaultCellStyle = DataGridViewCellStyle17
        DgcDownPaymentInvoiceLineLinesNumber.HeaderText = "Linha"
        DgcDownPaymentInvoiceLineLinesNumber.Name = "DgcDownPaymentInvoiceLineLinesNumber"
        DgcDownPaymentInvoiceLineLinesNumber.ReadOnly = True
        DgcDownPaymentInvoiceLineLinesNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DgcDownPaymentInvoiceLineLinesNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        DgcDownPaymentInvoiceLineLinesNumber.Width = 40
        DgcDownPaymentInvoiceLinesProductCode.HeaderText = "Produto"
        DgcDownPaymentInvoiceLinesProductCode.Name = "DgcDownPaymentInvoiceLinesProductCode"
        DgcDownPaymentInvoiceLinesProductCode.ReadOnly = True
        DgcDownPaymentInvoiceLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DgcDownPaymentInvoiceLinesDescription.HeaderText = "Descrição"
        DgcDownPaymentInvoiceLinesDescription.Name = "DgcDownPaymentInvoiceLinesDescription"
        DgcDownPaymentInvoiceLinesDescription.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgcDownPaymentInvoiceLinesQuantity.DefaultCellStyle = DataGridViewCellStyle18
        DgcDownPaymentInvoiceLinesQuantity.HeaderText = "Quantidade"
        DgcDownPaymentInvoiceLinesQuantity.Name = "DgcDownPaymentInvoiceLinesQuantity"
        DgcDownPaymentInvoiceLinesQuantity.ReadOnly = True
        DgcDownPaymentInvoiceLinesQuantity.Width = 75
        DgcDownPaymentInvoiceLinesUnitOfMeasure.HeaderText = "UM"
        DgcDownPaymentInvoiceLinesUnitOfMeasure.Name = "DgcDownPaymentInvoiceLinesUnitOfMeasure"
        DgcDownPaymentInvoiceLinesUnitOfMeasure.ReadOnly = True
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgcDownPaymentInvoiceLinesUnitPrice.DefaultCellStyle = DataGridViewCellStyle19
        DgcDownPaymentInvoiceLinesUnitPrice.HeaderText = "Preço Unitário"
        DgcDownPaymentInvoiceLinesUnitPrice.Name = "DgcDownPaymentInvoiceLinesUnitPrice"
        DgcDownPaymentInvoiceLinesUnitPrice.ReadOnly = True
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgcDownPaymentInvoiceLinesValue.DefaultCellStyle = DataGridViewCellStyle20
        DgcDownPaymentInvoiceLinesValue.HeaderText = "Valor"
        DgcDownPaymentInvoiceLinesValue.Name = "DgcDownPaymentInvoiceLinesValue"
        DgcDownPaymentInvoiceLinesValue.ReadOnly = True
        DgcDownPaymentInvoiceLinesValue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgcDownPaymentInvoiceLinesVAT.DefaultCellStyle = DataGridViewCellStyle21
        DgcDownPaymentInvoiceLinesVAT.HeaderText = "IVA"
        DgcDownPaymentInvoiceLinesVAT.Name = "DgcDownPaymentInvoiceLinesVAT"
        DgcDownPaymentInvoiceLinesVAT.ReadOnly = True
        DgcDownPaymentInvoiceLinesVAT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DgcDownPaymentInvoiceLinesVAT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        DgcDownPaymentInvoiceLinesVAT.Width = 75
        '
        'DgvDownPaymentInvoices
        '
        DgvDownPaymentInvoices.AllowUserToAddRows = False
        DgvDownPaymentInvoices.AllowUserToDeleteRows = False
        DgvDownPaymentInvoices.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DgvDownPaymentInvoices.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DgvDownPaymentInvoices.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcDownPaymentInvoicesCode, Me.DgcDownPaymentInvoicesInvoiceStatus, Me.DgcDownPaymentInvoicesInvoiceDate, Me.DgcDownPaymentInvoicesCustomerId, Me.DgcDownPaymentInvoicesCustomerName, Me.DgcDownPaymentInvoicesTaxPayable, Me.DgcDownPaymentInvoicesNetTotal, Me.DgcDownPaymentInvoicesGrossTotal})
        DgvDownPaymentInvoices.Location = New System.Drawing.Point(8, 33)
        DgvDownPaymentInvoices.Name = "DgvDownPaymentInvoices"
        DgvDownPaymentInvoices.ReadOnly = True
        DgvDownPaymentInvoices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        DgvDownPaymentInvoices.Size = New System.Drawing.Size(1202, 291)
        DgvDownPaymentInvoices.TabIndex = 3
        '
        'DgcDownPaymentInvoicesCode
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DgcDownPaymentInvoicesCode.DefaultCellStyle = DataGridViewCellStyle22
        DgcDownPaymentInvoicesCode.HeaderText = "Documento"
        DgcDownPaymentInvoicesCode.Name = "DgcDownPaymentInvoicesCode"
        DgcDownPaymentInvoicesCode.ReadOnly = True
        '
        'DgcDownPaymentInvoicesInvoiceStatus
        '
        DgcDownPaymentInvoicesInvoiceStatus.HeaderText = "Estado"
        DgcDownPaymentInvoicesInvoiceStatus.Name = "DgcDownPaymentInvoicesInvoiceStatus"
        DgcDownPaymentInvoicesInvoiceStatus.ReadOnly = True
        DgcDownPaymentInvoicesInvoiceStatus.Width = 50
        '
        'DgcDownPaymentInvoicesInvoiceDate
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgcDownPaymentInvoicesInvoiceDate.DefaultCellStyle = DataGridViewCellStyle23
        DgcDownPaymentInvoicesInvoiceDate.HeaderText = "Data"
        DgcDownPaymentInvoicesInvoiceDate.Name = "DgcDownPaymentInvoicesInvoiceDate"
        DgcDownPaymentInvoicesInvoiceDate.ReadOnly = True
        DgcDownPaymentInvoicesInvoiceDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DgcDownPaymentInvoicesCustomerId
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgcDownPaymentInvoicesCustomerId.DefaultCellStyle = DataGridViewCellStyle24
        DgcDownPaymentInvoicesCustomerId.HeaderText = "Cliente"
        DgcDownPaymentInvoicesCustomerId.Name = "DgcDownPaymentInvoicesCustomerId"
        DgcDownPaymentInvoicesCustomerId.ReadOnly = True
        DgcDownPaymentInvoicesCustomerId.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        DgcDownPaymentInvoicesCustomerId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        DgcDownPaymentInvoicesCustomerId.Width = 75
        '
        'DgcDownPaymentInvoicesCustomerName
        '
        DgcDownPaymentInvoicesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DgcDownPaymentInvoicesCustomerName.DefaultCellStyle = DataGridViewCellStyle25
        DgcDownPaymentInvoicesCustomerName.HeaderText = "Nome"
        DgcDownPaymentInvoicesCustomerName.Name = "DgcDownPaymentInvoicesCustomerName"
        DgcDownPaymentInvoicesCustomerName.ReadOnly = True
        '
        'DgcDownPaymentInvoicesTaxPayable
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgcDownPaymentInvoicesTaxPayable.DefaultCellStyle = DataGridViewCellStyle26
        DgcDownPaymentInvoicesTaxPayable.HeaderText = "Imposto"
        DgcDownPaymentInvoicesTaxPayable.Name = "DgcDownPaymentInvoicesTaxPayable"
        DgcDownPaymentInvoicesTaxPayable.ReadOnly = True
        '
        'DgcDownPaymentInvoicesNetTotal
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgcDownPaymentInvoicesNetTotal.DefaultCellStyle = DataGridViewCellStyle27
        DgcDownPaymentInvoicesNetTotal.HeaderText = "Valor"
        DgcDownPaymentInvoicesNetTotal.Name = "DgcDownPaymentInvoicesNetTotal"
        DgcDownPaymentInvoicesNetTotal.ReadOnly = True
        '
        'DgcDownPaymentInvoicesGrossTotal
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DgcDownPaymentInvoicesGrossTotal.DefaultCellStyle = DataGridViewCellStyle28
        DgcDownPaymentInvoicesGrossTotal.HeaderText = "Total"
        DgcDownPaymentInvoicesGrossTotal.Name = "DgcDownPaymentInvoicesGrossTotal"
        DgcDownPaymentInvoicesGrossTotal.ReadOnly = True
        '
        'TbpDebitNotes
        '
        Me.TbpDebitNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TbpDebitNotes.Controls.Add(Me.LblDebitNotes)
        Me.TbpDebitNotes.Controls.Add(Me.LblDebitNotesCount)
        Me.TbpDebitNotes.Controls.Add(Me.TxtDebitNotesCount)
        Me.TbpDebitNotes.Controls.Add(Me.LblDebitNotesTotalCredit)
        Me.TbpDebitNotes.Controls.Add(Me.TxtDebitNotesTotalCredit)
        Me.TbpDebitNotes.Controls.Add(Me.DgvDebitNotesLines)
        Me.TbpDebitNotes.Controls.Add(Me.DgvDebitNotes)
        Me.TbpDebitNotes.Location = New System.Drawing.Point(4, 22)
        Me.TbpDebitNotes.Name = "TbpDebitNotes"
        Me.TbpDebitNotes.Size = New System.Drawing.Size(1213, 544)
        Me.TbpDebitNotes.TabIndex = 3
        Me.TbpDebitNotes.Text = "ND. Notas Débito"
        '
        'LblDebitNotes
        '
        Me.LblDebitNotes.AutoSize = True
        Me.LblDebitNotes.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDebitNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblDebitNotes.Location = New System.Drawing.Point(5, 6)
        Me.LblDebitNotes.Name = "LblDebitNotes"
        Me.LblDebitNotes.Size = New System.Drawing.Size(102, 15)
        Me.LblDebitNotes.TabIndex = 74
        Me.LblDebitNotes.Text = "ND. Notas Débito"
        '
        'LblDebitNotesCount
        '
        Me.LblDebitNotesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDebitNotesCount.AutoSize = True
        Me.LblDebitNotesCount.Location = New System.Drawing.Point(988, 9)
        Me.LblDebitNotesCount.Name = "LblDebitNotesCount"
        Me.LblDebitNotesCount.Size = New System.Drawing.Size(12, 13)
        Me.LblDebitNotesCount.TabIndex = 63
        Me.LblDebitNotesCount.Text = "#"
        '
        'TxtDebitNotesCount
        '
        Me.TxtDebitNotesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDebitNotesCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtDebitNotesCount.Location = New System.Drawing.Point(1008, 6)
        Me.TxtDebitNotesCount.Name = "TxtDebitNotesCount"
        Me.TxtDebitNotesCount.ReadOnly = True
        Me.TxtDebitNotesCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtDebitNotesCount.TabIndex = 62
        '
        'LblDebitNotesTotalCredit
        '
        Me.LblDebitNotesTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDebitNotesTotalCredit.AutoSize = True
        Me.LblDebitNotesTotalCredit.Location = New System.Drawing.Point(1067, 9)
        Me.LblDebitNotesTotalCredit.Name = "LblDebitNotesTotalCredit"
        Me.LblDebitNotesTotalCredit.Size = New System.Drawing.Size(42, 13)
        Me.LblDebitNotesTotalCredit.TabIndex = 61
        Me.LblDebitNotesTotalCredit.Text = "Crédito"
        '
        'TxtDebitNotesTotalCredit
        '
        Me.TxtDebitNotesTotalCredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDebitNotesTotalCredit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TxtDebitNotesTotalCredit.Location = New System.Drawing.Point(1113, 6)
        Me.TxtDebitNotesTotalCredit.Name = "TxtDebitNotesTotalCredit"
        Me.TxtDebitNotesTotalCredit.ReadOnly = True
        Me.TxtDebitNotesTotalCredit.Size = New System.Drawing.Size(97, 21)
        Me.TxtDebitNotesTotalCredit.TabIndex = 60
        '
        'DgvDebitNotesLines
        '
        Me.DgvDebitNotesLines.AllowUserToAddRows = False
        Me.DgvDebitNotesLines.AllowUserToDeleteRows = False
        Me.DgvDebitNotesLines.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvDebitNotesLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDebitNotesLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcDebitNoteLinesLineNumber, Me.DgcDebitNoteLinesProductCode, Me.DgcDebitNoteLinesDescription, Me.DgcDebitNoteLinesQuantity, Me.DgcDebitNoteLinesUnitOfMeasure, Me.DgcDebitNoteLinesUnitPrice, Me.DgcDebitNoteLinesValue, Me.DgcDebitNoteLinesVAT})
        Me.DgvDebitNotesLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvDebitNotesLines.Name = "DgvDebitNotesLines"
        Me.DgvDebitNotesLines.ReadOnly = True
        Me.DgvDebitNotesLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDebitNotesLines.Size = New System.Drawing.Size(1202, 211)
        Me.DgvDebitNotesLines.TabIndex = 5
        '
        'DgcDebitNoteLinesLineNumber
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDebitNoteLinesLineNumber.DefaultCellStyle = DataGridViewCellStyle29
        Me.DgcDebitNoteLinesLineNumber.HeaderText = "Linha"
        Me.DgcDebitNoteLinesLineNumber.Name = "DgcDebitNoteLinesLineNumber"
        Me.DgcDebitNoteLinesLineNumber.ReadOnly = True
        Me.DgcDebitNoteLinesLineNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcDebitNoteLinesLineNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcDebitNoteLinesLineNumber.Width = 40
        '
        'DgcDebitNoteLinesProductCode
        '
        Me.DgcDebitNoteLinesProductCode.HeaderText = "Produto"
        Me.DgcDebitNoteLinesProductCode.Name = "DgcDebitNoteLinesProductCode"
        Me.DgcDebitNoteLinesProductCode.ReadOnly = True
        '
        'DgcDebitNoteLinesDescription
        '
        Me.DgcDebitNoteLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgcDebitNoteLinesDescription.HeaderText = "Descrição"
        Me.DgcDebitNoteLinesDescription.Name = "DgcDebitNoteLinesDescription"
        Me.DgcDebitNoteLinesDescription.ReadOnly = True
        '
        'DgcDebitNoteLinesQuantity
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDebitNoteLinesQuantity.DefaultCellStyle = DataGridViewCellStyle30
        Me.DgcDebitNoteLinesQuantity.HeaderText = "Quantidade"
        Me.DgcDebitNoteLinesQuantity.Name = "DgcDebitNoteLinesQuantity"
        Me.DgcDebitNoteLinesQuantity.ReadOnly = True
        Me.DgcDebitNoteLinesQuantity.Width = 75
        '
        'DgcDebitNoteLinesUnitOfMeasure
        '
        Me.DgcDebitNoteLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcDebitNoteLinesUnitOfMeasure.Name = "DgcDebitNoteLinesUnitOfMeasure"
        Me.DgcDebitNoteLinesUnitOfMeasure.ReadOnly = True
        '
        'DgcDebitNoteLinesUnitPrice
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDebitNoteLinesUnitPrice.DefaultCellStyle = DataGridViewCellStyle31
        Me.DgcDebitNoteLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcDebitNoteLinesUnitPrice.Name = "DgcDebitNoteLinesUnitPrice"
        Me.DgcDebitNoteLinesUnitPrice.ReadOnly = True
        '
        'DgcDebitNoteLinesValue
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDebitNoteLinesValue.DefaultCellStyle = DataGridViewCellStyle32
        Me.DgcDebitNoteLinesValue.HeaderText = "Valor"
        Me.DgcDebitNoteLinesValue.Name = "DgcDebitNoteLinesValue"
        Me.DgcDebitNoteLinesValue.ReadOnly = True
        Me.DgcDebitNoteLinesValue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DgcDebitNoteLinesVAT
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDebitNoteLinesVAT.DefaultCellStyle = DataGridViewCellStyle33
        Me.DgcDebitNoteLinesVAT.HeaderText = "IVA"
        Me.DgcDebitNoteLinesVAT.Name = "DgcDebitNoteLinesVAT"
        Me.DgcDebitNoteLinesVAT.ReadOnly = True
        Me.DgcDebitNoteLinesVAT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcDebitNoteLinesVAT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcDebitNoteLinesVAT.Width = 75
        '
        'DgvDebitNotes
        '
        Me.DgvDebitNotes.AllowUserToAddRows = False
        Me.DgvDebitNotes.AllowUserToDeleteRows = False
        Me.DgvDebitNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvDebitNotes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDebitNotes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcDebitNotesCode, Me.DgcDebitNotesInvoiceStatus, Me.DgcDebitNotesInvoiceDate, Me.DgcDebitNotesCustomerId, Me.DgcDebitNotesCustomerName, Me.DgcDebitNotesTaxPayable, Me.DgcDebitNotesNetTotal, Me.DgcDebitNotesGrossTotal})
        Me.DgvDebitNotes.Location = New System.Drawing.Point(8, 33)
        Me.DgvDebitNotes.Name = "DgvDebitNotes"
        Me.DgvDebitNotes.ReadOnly = True
        Me.DgvDebitNotes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDebitNotes.Size = New System.Drawing.Size(1202, 291)
        Me.DgvDebitNotes.TabIndex = 3
        '
        'DgcDebitNotesCode
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgcDebitNotesCode.DefaultCellStyle = DataGridViewCellStyle34
        Me.DgcDebitNotesCode.HeaderText = "Documento"
        Me.DgcDebitNotesCode.Name = "DgcDebitNotesCode"
        Me.DgcDebitNotesCode.ReadOnly = True
        '
        'DgcDebitNotesInvoiceStatus
        '
        Me.DgcDebitNotesInvoiceStatus.HeaderText = "Estado"
        Me.DgcDebitNotesInvoiceStatus.Name = "DgcDebitNotesInvoiceStatus"
        Me.DgcDebitNotesInvoiceStatus.ReadOnly = True
        Me.DgcDebitNotesInvoiceStatus.Width = 50
        '
        'DgcDebitNotesInvoiceDate
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDebitNotesInvoiceDate.DefaultCellStyle = DataGridViewCellStyle35
        Me.DgcDebitNotesInvoiceDate.HeaderText = "Data"
        Me.DgcDebitNotesInvoiceDate.Name = "DgcDebitNotesInvoiceDate"
        Me.DgcDebitNotesInvoiceDate.ReadOnly = True
        Me.DgcDebitNotesInvoiceDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DgcDebitNotesCustomerId
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDebitNotesCustomerId.DefaultCellStyle = DataGridViewCellStyle36
        Me.DgcDebitNotesCustomerId.HeaderText = "Cliente"
        Me.DgcDebitNotesCustomerId.Name = "DgcDebitNotesCustomerId"
        Me.DgcDebitNotesCustomerId.ReadOnly = True
        Me.DgcDebitNotesCustomerId.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcDebitNotesCustomerId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcDebitNotesCustomerId.Width = 75
        '
        'DgcDebitNotesCustomerName
        '
        Me.DgcDebitNotesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgcDebitNotesCustomerName.DefaultCellStyle = DataGridViewCellStyle37
        Me.DgcDebitNotesCustomerName.HeaderText = "Nome"
        Me.DgcDebitNotesCustomerName.Name = "DgcDebitNotesCustomerName"
        Me.DgcDebitNotesCustomerName.ReadOnly = True
        '
        'DgcDebitNotesTaxPayable
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDebitNotesTaxPayable.DefaultCellStyle = DataGridViewCellStyle38
        Me.DgcDebitNotesTaxPayable.HeaderText = "Imposto"
        Me.DgcDebitNotesTaxPayable.Name = "DgcDebitNotesTaxPayable"
        Me.DgcDebitNotesTaxPayable.ReadOnly = True
        '
        'DgcDebitNotesNetTotal
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDebitNotesNetTotal.DefaultCellStyle = DataGridViewCellStyle39
        Me.DgcDebitNotesNetTotal.HeaderText = "Valor"
        Me.DgcDebitNotesNetTotal.Name = "DgcDebitNotesNetTotal"
        Me.DgcDebitNotesNetTotal.ReadOnly = True
        '
        'DgcDebitNotesGrossTotal
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDebitNotesGrossTotal.DefaultCellStyle = DataGridViewCellStyle40
        Me.DgcDebitNotesGrossTotal.HeaderText = "Total"
        Me.DgcDebitNotesGrossTotal.Name = "DgcDebitNotesGrossTotal"
        Me.DgcDebitNotesGrossTotal.ReadOnly = True
        '
        'TbpCreditNotes
        '
        Me.TbpCreditNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TbpCreditNotes.Controls.Add(Me.LblCreditNotes)
        Me.TbpCreditNotes.Controls.Add(Me.LblCreditNotesCount)
        Me.TbpCreditNotes.Controls.Add(Me.TxtCreditNotesCount)
        Me.TbpCreditNotes.Controls.Add(Me.LblCreditNotesTotalDebit)
        Me.TbpCreditNotes.Controls.Add(Me.TxtCreditNotesTotalDebit)
        Me.TbpCreditNotes.Controls.Add(Me.DgvCreditNotesLines)
        Me.TbpCreditNotes.Controls.Add(Me.DgvCreditNotes)
        Me.TbpCreditNotes.Location = New System.Drawing.Point(4, 22)
        Me.TbpCreditNotes.Name = "TbpCreditNotes"
        Me.TbpCreditNotes.Size = New System.Drawing.Size(1213, 544)
        Me.TbpCreditNotes.TabIndex = 4
        Me.TbpCreditNotes.Text = "NC. Notas Crédito"
        '
        'LblCreditNotes
        '
        Me.LblCreditNotes.AutoSize = True
        Me.LblCreditNotes.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCreditNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblCreditNotes.Location = New System.Drawing.Point(5, 6)
        Me.LblCreditNotes.Name = "LblCreditNotes"
        Me.LblCreditNotes.Size = New System.Drawing.Size(105, 15)
        Me.LblCreditNotes.TabIndex = 74
        Me.LblCreditNotes.Text = "NC. Notas Crédito"
        '
        'LblCreditNotesCount
        '
        Me.LblCreditNotesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCreditNotesCount.AutoSize = True
        Me.LblCreditNotesCount.Location = New System.Drawing.Point(988, 9)
        Me.LblCreditNotesCount.Name = "LblCreditNotesCount"
        Me.LblCreditNotesCount.Size = New System.Drawing.Size(12, 13)
        Me.LblCreditNotesCount.TabIndex = 63
        Me.LblCreditNotesCount.Text = "#"
        '
        'TxtCreditNotesCount
        '
        Me.TxtCreditNotesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCreditNotesCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCreditNotesCount.Location = New System.Drawing.Point(1008, 6)
        Me.TxtCreditNotesCount.Name = "TxtCreditNotesCount"
        Me.TxtCreditNotesCount.ReadOnly = True
        Me.TxtCreditNotesCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtCreditNotesCount.TabIndex = 62
        '
        'LblCreditNotesTotalDebit
        '
        Me.LblCreditNotesTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCreditNotesTotalDebit.AutoSize = True
        Me.LblCreditNotesTotalDebit.Location = New System.Drawing.Point(1068, 9)
        Me.LblCreditNotesTotalDebit.Name = "LblCreditNotesTotalDebit"
        Me.LblCreditNotesTotalDebit.Size = New System.Drawing.Size(39, 13)
        Me.LblCreditNotesTotalDebit.TabIndex = 61
        Me.LblCreditNotesTotalDebit.Text = "Débito"
        '
        'TxtCreditNotesTotalDebit
        '
        Me.TxtCreditNotesTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCreditNotesTotalDebit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtCreditNotesTotalDebit.Location = New System.Drawing.Point(1113, 6)
        Me.TxtCreditNotesTotalDebit.Name = "TxtCreditNotesTotalDebit"
        Me.TxtCreditNotesTotalDebit.ReadOnly = True
        Me.TxtCreditNotesTotalDebit.Size = New System.Drawing.Size(97, 21)
        Me.TxtCreditNotesTotalDebit.TabIndex = 60
        '
        'DgvCreditNotesLines
        '
        Me.DgvCreditNotesLines.AllowUserToAddRows = False
        Me.DgvCreditNotesLines.AllowUserToDeleteRows = False
        Me.DgvCreditNotesLines.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvCreditNotesLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCreditNotesLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcCreditNoteLinesLineNumber, Me.DgcCreditNoteLinesProductCode, Me.DgcCreditNoteLinesDescription, Me.DgcCreditNoteLinesQuantity, Me.DgcCreditNoteLinesUnitOfMeasure, Me.DgcCreditNoteLinesUnitPrice, Me.DgcCreditNoteLinesValue, Me.DgcCreditNoteLinesVAT})
        Me.DgvCreditNotesLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvCreditNotesLines.Name = "DgvCreditNotesLines"
        Me.DgvCreditNotesLines.ReadOnly = True
        Me.DgvCreditNotesLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCreditNotesLines.Size = New System.Drawing.Size(1202, 211)
        Me.DgvCreditNotesLines.TabIndex = 5
        '
        'DgcCreditNoteLinesLineNumber
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCreditNoteLinesLineNumber.DefaultCellStyle = DataGridViewCellStyle41
        Me.DgcCreditNoteLinesLineNumber.HeaderText = "Linha"
        Me.DgcCreditNoteLinesLineNumber.Name = "DgcCreditNoteLinesLineNumber"
        Me.DgcCreditNoteLinesLineNumber.ReadOnly = True
        Me.DgcCreditNoteLinesLineNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcCreditNoteLinesLineNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcCreditNoteLinesLineNumber.Width = 40
        '
        'DgcCreditNoteLinesProductCode
        '
        Me.DgcCreditNoteLinesProductCode.HeaderText = "Produto"
        Me.DgcCreditNoteLinesProductCode.Name = "DgcCreditNoteLinesProductCode"
        Me.DgcCreditNoteLinesProductCode.ReadOnly = True
        '
        'DgcCreditNoteLinesDescription
        '
        Me.DgcCreditNoteLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgcCreditNoteLinesDescription.HeaderText = "Descrição"
        Me.DgcCreditNoteLinesDescription.Name = "DgcCreditNoteLinesDescription"
        Me.DgcCreditNoteLinesDescription.ReadOnly = True
        '
        'DgcCreditNoteLinesQuantity
        '
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCreditNoteLinesQuantity.DefaultCellStyle = DataGridViewCellStyle42
        Me.DgcCreditNoteLinesQuantity.HeaderText = "Quantidade"
        Me.DgcCreditNoteLinesQuantity.Name = "DgcCreditNoteLinesQuantity"
        Me.DgcCreditNoteLinesQuantity.ReadOnly = True
        Me.DgcCreditNoteLinesQuantity.Width = 75
        '
        'DgcCreditNoteLinesUnitOfMeasure
        '
        Me.DgcCreditNoteLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcCreditNoteLinesUnitOfMeasure.Name = "DgcCreditNoteLinesUnitOfMeasure"
        Me.DgcCreditNoteLinesUnitOfMeasure.ReadOnly = True
        '
        'DgcCreditNoteLinesUnitPrice
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCreditNoteLinesUnitPrice.DefaultCellStyle = DataGridViewCellStyle43
        Me.DgcCreditNoteLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcCreditNoteLinesUnitPrice.Name = "DgcCreditNoteLinesUnitPrice"
        Me.DgcCreditNoteLinesUnitPrice.ReadOnly = True
        '
        'DgcCreditNoteLinesValue
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCreditNoteLinesValue.DefaultCellStyle = DataGridViewCellStyle44
        Me.DgcCreditNoteLinesValue.HeaderText = "Valor"
        Me.DgcCreditNoteLinesValue.Name = "DgcCreditNoteLinesValue"
        Me.DgcCreditNoteLinesValue.ReadOnly = True
        Me.DgcCreditNoteLinesValue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DgcCreditNoteLinesVAT
        '
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCreditNoteLinesVAT.DefaultCellStyle = DataGridViewCellStyle45
        Me.DgcCreditNoteLinesVAT.HeaderText = "IVA"
        Me.DgcCreditNoteLinesVAT.Name = "DgcCreditNoteLinesVAT"
        Me.DgcCreditNoteLinesVAT.ReadOnly = True
        Me.DgcCreditNoteLinesVAT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcCreditNoteLinesVAT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcCreditNoteLinesVAT.Width = 75
        '
        'DgvCreditNotes
        '
        Me.DgvCreditNotes.AllowUserToAddRows = False
        Me.DgvCreditNotes.AllowUserToDeleteRows = False
        Me.DgvCreditNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvCreditNotes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvCreditNotes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcCreditNotesCode, Me.DgcCreditNotesInvoiceStatus, Me.DgcCreditNotesInvoiceDate, Me.DgcCreditNotesCustomerId, Me.DgcCreditNotesCustomerName, Me.DgcCreditNotesTaxPayable, Me.DgcCreditNotesNetTotal, Me.DgcCreditNotesGrossTotal})
        Me.DgvCreditNotes.Location = New System.Drawing.Point(8, 33)
        Me.DgvCreditNotes.Name = "DgvCreditNotes"
        Me.DgvCreditNotes.ReadOnly = True
        Me.DgvCreditNotes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvCreditNotes.Size = New System.Drawing.Size(1202, 291)
        Me.DgvCreditNotes.TabIndex = 3
        '
        'DgcCreditNotesCode
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgcCreditNotesCode.DefaultCellStyle = DataGridViewCellStyle46
        Me.DgcCreditNotesCode.HeaderText = "Documento"
        Me.DgcCreditNotesCode.Name = "DgcCreditNotesCode"
        Me.DgcCreditNotesCode.ReadOnly = True
        '
        'DgcCreditNotesInvoiceStatus
        '
        Me.DgcCreditNotesInvoiceStatus.HeaderText = "Estado"
        Me.DgcCreditNotesInvoiceStatus.Name = "DgcCreditNotesInvoiceStatus"
        Me.DgcCreditNotesInvoiceStatus.ReadOnly = True
        Me.DgcCreditNotesInvoiceStatus.Width = 50
        '
        'DgcCreditNotesInvoiceDate
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCreditNotesInvoiceDate.DefaultCellStyle = DataGridViewCellStyle47
        Me.DgcCreditNotesInvoiceDate.HeaderText = "Data"
        Me.DgcCreditNotesInvoiceDate.Name = "DgcCreditNotesInvoiceDate"
        Me.DgcCreditNotesInvoiceDate.ReadOnly = True
        Me.DgcCreditNotesInvoiceDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DgcCreditNotesCustomerId
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCreditNotesCustomerId.DefaultCellStyle = DataGridViewCellStyle48
        Me.DgcCreditNotesCustomerId.HeaderText = "Cliente"
        Me.DgcCreditNotesCustomerId.Name = "DgcCreditNotesCustomerId"
        Me.DgcCreditNotesCustomerId.ReadOnly = True
        Me.DgcCreditNotesCustomerId.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcCreditNotesCustomerId.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcCreditNotesCustomerId.Width = 75
        '
        'DgcCreditNotesCustomerName
        '
        Me.DgcCreditNotesCustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgcCreditNotesCustomerName.DefaultCellStyle = DataGridViewCellStyle49
        Me.DgcCreditNotesCustomerName.HeaderText = "Nome"
        Me.DgcCreditNotesCustomerName.Name = "DgcCreditNotesCustomerName"
        Me.DgcCreditNotesCustomerName.ReadOnly = True
        '
        'DgcCreditNotesTaxPayable
        '
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCreditNotesTaxPayable.DefaultCellStyle = DataGridViewCellStyle50
        Me.DgcCreditNotesTaxPayable.HeaderText = "Imposto"
        Me.DgcCreditNotesTaxPayable.Name = "DgcCreditNotesTaxPayable"
        Me.DgcCreditNotesTaxPayable.ReadOnly = True
        '
        'DgcCreditNotesNetTotal
        '
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCreditNotesNetTotal.DefaultCellStyle = DataGridViewCellStyle51
        Me.DgcCreditNotesNetTotal.HeaderText = "Valor"
        Me.DgcCreditNotesNetTotal.Name = "DgcCreditNotesNetTotal"
        Me.DgcCreditNotesNetTotal.ReadOnly = True
        '
        'DgcCreditNotesGrossTotal
        '
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcCreditNotesGrossTotal.DefaultCellStyle = DataGridViewCellStyle52
        Me.DgcCreditNotesGrossTotal.HeaderText = "Total"
        Me.DgcCreditNotesGrossTotal.Name = "DgcCreditNotesGrossTotal"
        Me.DgcCreditNotesGrossTotal.ReadOnly = True
        '
        'TbpDownPaymentCreditNotes
        '
        Me.TbpDownPaymentCreditNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TbpDownPaymentCreditNotes.Controls.Add(Me.LblDownPaymentCreditNotes)
        Me.TbpDownPaymentCreditNotes.Controls.Add(Me.LblDownPaymentCreditNotesCount)
        Me.TbpDownPaymentCreditNotes.Controls.Add(Me.TxtDownPaymentCreditNotesCount)
        Me.TbpDownPaymentCreditNotes.Controls.Add(Me.LblDownPaymentCreditNotesTotalDebit)
        Me.TbpDownPaymentCreditNotes.Controls.Add(Me.TxtDownPaymentCreditNotesTotalDebit)
        Me.TbpDownPaymentCreditNotes.Controls.Add(Me.DgvDownPaymentCreditNotesLines)
        Me.TbpDownPaymentCreditNotes.Controls.Add(Me.DgvDownPaymentCreditNotes)
        Me.TbpDownPaymentCreditNotes.Location = New System.Drawing.Point(4, 22)
        Me.TbpDownPaymentCreditNotes.Name = "TbpDownPaymentCreditNotes"
        Me.TbpDownPaymentCreditNotes.Size = New System.Drawing.Size(1213, 544)
        Me.TbpDownPaymentCreditNotes.TabIndex = 5
        Me.TbpDownPaymentCreditNotes.Text = "NC. Notas Crédito Adiantamento"
        '
        'LblDownPaymentCreditNotes
        '
        Me.LblDownPaymentCreditNotes.AutoSize = True
        Me.LblDownPaymentCreditNotes.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDownPaymentCreditNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDownPaymentCreditNotes.Location = New System.Drawing.Point(5, 6)
        Me.LblDownPaymentCreditNotes.Name = "LblDownPaymentCreditNotes"
        Me.LblDownPaymentCreditNotes.Size = New System.Drawing.Size(187, 15)
        Me.LblDownPaymentCreditNotes.TabIndex = 74
        Me.LblDownPaymentCreditNotes.Text = "NC. Notas Crédito Adiantamento"
        '
        'LblDownPaymentCreditNotesCount
        '
        Me.LblDownPaymentCreditNotesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDownPaymentCreditNotesCount.AutoSize = True
        Me.LblDownPaymentCreditNotesCount.Location = New System.Drawing.Point(988, 9)
        Me.LblDownPaymentCreditNotesCount.Name = "LblDownPaymentCreditNotesCount"
        Me.LblDownPaymentCreditNotesCount.Size = New System.Drawing.Size(12, 13)
        Me.LblDownPaymentCreditNotesCount.TabIndex = 63
        Me.LblDownPaymentCreditNotesCount.Text = "#"
        '
        'TxtDownPaymentCreditNotesCount
        '
        Me.TxtDownPaymentCreditNotesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDownPaymentCreditNotesCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtDownPaymentCreditNotesCount.Location = New System.Drawing.Point(1008, 6)
        Me.TxtDownPaymentCreditNotesCount.Name = "TxtDownPaymentCreditNotesCount"
        Me.TxtDownPaymentCreditNotesCount.ReadOnly = True
        Me.TxtDownPaymentCreditNotesCount.Size = New System.Drawing.Size(53, 21)
        Me.TxtDownPaymentCreditNotesCount.TabIndex = 62
        '
        'LblDownPaymentCreditNotesTotalDebit
        '
        Me.LblDownPaymentCreditNotesTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDownPaymentCreditNotesTotalDebit.AutoSize = True
        Me.LblDownPaymentCreditNotesTotalDebit.Location = New System.Drawing.Point(1068, 9)
        Me.LblDownPaymentCreditNotesTotalDebit.Name = "LblDownPaymentCreditNotesTotalDebit"
        Me.LblDownPaymentCreditNotesTotalDebit.Size = New System.Drawing.Size(39, 13)
        Me.LblDownPaymentCreditNotesTotalDebit.TabIndex = 61
        Me.LblDownPaymentCreditNotesTotalDebit.Text = "Débito"
        '
        'TxtDownPaymentCreditNotesTotalDebit
        '
        Me.TxtDownPaymentCreditNotesTotalDebit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDownPaymentCreditNotesTotalDebit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtDownPaymentCreditNotesTotalDebit.Location = New System.Drawing.Point(1113, 6)
        Me.TxtDownPaymentCreditNotesTotalDebit.Name = "TxtDownPaymentCreditNotesTotalDebit"
        Me.TxtDownPaymentCreditNotesTotalDebit.ReadOnly = True
        Me.TxtDownPaymentCreditNotesTotalDebit.Size = New System.Drawing.Size(97, 21)
        Me.TxtDownPaymentCreditNotesTotalDebit.TabIndex = 60
        '
        'DgvDownPaymentCreditNotesLines
        '
        Me.DgvDownPaymentCreditNotesLines.AllowUserToAddRows = False
        Me.DgvDownPaymentCreditNotesLines.AllowUserToDeleteRows = False
        Me.DgvDownPaymentCreditNotesLines.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvDownPaymentCreditNotesLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDownPaymentCreditNotesLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcDownPaymentCreditNoteLinesLineNumber, Me.DgcDownPaymentCreditNoteLinesProductCode, Me.DgcDownPaymentCreditNoteLinesDescription, Me.DgcDownPaymentCreditNoteLinesQuantity, Me.DgcDownPaymentCreditNoteLinesUnitOfMeasure, Me.DgcDownPaymentCreditNoteLinesUnitPrice, Me.DgcDownPaymentCreditNoteLinesValue, Me.DgcDownPaymentCreditNoteLinesVAT})
        Me.DgvDownPaymentCreditNotesLines.Location = New System.Drawing.Point(8, 330)
        Me.DgvDownPaymentCreditNotesLines.Name = "DgvDownPaymentCreditNotesLines"
        Me.DgvDownPaymentCreditNotesLines.ReadOnly = True
        Me.DgvDownPaymentCreditNotesLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDownPaymentCreditNotesLines.Size = New System.Drawing.Size(1202, 211)
        Me.DgvDownPaymentCreditNotesLines.TabIndex = 5
        '
        'DgcDownPaymentCreditNoteLinesLineNumber
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentCreditNoteLinesLineNumber.DefaultCellStyle = DataGridViewCellStyle53
        Me.DgcDownPaymentCreditNoteLinesLineNumber.HeaderText = "Linha"
        Me.DgcDownPaymentCreditNoteLinesLineNumber.Name = "DgcDownPaymentCreditNoteLinesLineNumber"
        Me.DgcDownPaymentCreditNoteLinesLineNumber.ReadOnly = True
        Me.DgcDownPaymentCreditNoteLinesLineNumber.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcDownPaymentCreditNoteLinesLineNumber.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcDownPaymentCreditNoteLinesLineNumber.Width = 40
        '
        'DgcDownPaymentCreditNoteLinesProductCode
        '
        Me.DgcDownPaymentCreditNoteLinesProductCode.HeaderText = "Produto"
        Me.DgcDownPaymentCreditNoteLinesProductCode.Name = "DgcDownPaymentCreditNoteLinesProductCode"
        Me.DgcDownPaymentCreditNoteLinesProductCode.ReadOnly = True
        '
        'DgcDownPaymentCreditNoteLinesDescription
        '
        Me.DgcDownPaymentCreditNoteLinesDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DgcDownPaymentCreditNoteLinesDescription.HeaderText = "Descrição"
        Me.DgcDownPaymentCreditNoteLinesDescription.Name = "DgcDownPaymentCreditNoteLinesDescription"
        Me.DgcDownPaymentCreditNoteLinesDescription.ReadOnly = True
        '
        'DgcDownPaymentCreditNoteLinesQuantity
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentCreditNoteLinesQuantity.DefaultCellStyle = DataGridViewCellStyle54
        Me.DgcDownPaymentCreditNoteLinesQuantity.HeaderText = "Quantidade"
        Me.DgcDownPaymentCreditNoteLinesQuantity.Name = "DgcDownPaymentCreditNoteLinesQuantity"
        Me.DgcDownPaymentCreditNoteLinesQuantity.ReadOnly = True
        Me.DgcDownPaymentCreditNoteLinesQuantity.Width = 75
        '
        'DgcDownPaymentCreditNoteLinesUnitOfMeasure
        '
        Me.DgcDownPaymentCreditNoteLinesUnitOfMeasure.HeaderText = "UM"
        Me.DgcDownPaymentCreditNoteLinesUnitOfMeasure.Name = "DgcDownPaymentCreditNoteLinesUnitOfMeasure"
        Me.DgcDownPaymentCreditNoteLinesUnitOfMeasure.ReadOnly = True
        '
        'DgcDownPaymentCreditNoteLinesUnitPrice
        '
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentCreditNoteLinesUnitPrice.DefaultCellStyle = DataGridViewCellStyle55
        Me.DgcDownPaymentCreditNoteLinesUnitPrice.HeaderText = "Preço Unitário"
        Me.DgcDownPaymentCreditNoteLinesUnitPrice.Name = "DgcDownPaymentCreditNoteLinesUnitPrice"
        Me.DgcDownPaymentCreditNoteLinesUnitPrice.ReadOnly = True
        '
        'DgcDownPaymentCreditNoteLinesValue
        '
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentCreditNoteLinesValue.DefaultCellStyle = DataGridViewCellStyle56
        Me.DgcDownPaymentCreditNoteLinesValue.HeaderText = "Valor"
        Me.DgcDownPaymentCreditNoteLinesValue.Name = "DgcDownPaymentCreditNoteLinesValue"
        Me.DgcDownPaymentCreditNoteLinesValue.ReadOnly = True
        Me.DgcDownPaymentCreditNoteLinesValue.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DgcDownPaymentCreditNoteLinesVAT
        '
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcDownPaymentCreditNoteLinesVAT.DefaultCellStyle = DataGridViewCellStyle57
        Me.DgcDownPaymentCreditNoteLinesVAT.HeaderText = "IVA"
        Me.DgcDownPaymentCreditNoteLinesVAT.Name = "DgcDownPaymentCreditNoteLinesVAT"
        Me.DgcDownPaymentCreditNoteLinesVAT.ReadOnly = True
        Me.DgcDownPaymentCreditNoteLinesVAT.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcDownPaymentCreditNoteLinesVAT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DgcDownPaymentCreditNoteLinesVAT.Width = 75
        '
        'DgvDownPaymentCreditNotes
        '
        Me.DgvDownPaymentCreditNotes.AllowUserToAddRows = False
        Me.DgvDownPaymentCreditNotes.AllowUserToDeleteRows = False
        Me.DgvDownPaymentCreditNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    End Sub
End Class
