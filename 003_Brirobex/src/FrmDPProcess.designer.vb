Partial Class FrmDPProcess
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TlpDownPaymentProcess = New System.Windows.Forms.TableLayoutPanel()
        Me.StaMain = New System.Windows.Forms.StatusStrip()
        Me.LblMainCreated = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainCreatedAt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainCreatedSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainCreatedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainSeparator1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainUpdated = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainUpdatedAt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainUpdatedSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainUpdatedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainSeparator2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainDeleted = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainDeletedAt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainDeletedSeparator = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMainDeletedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GrpValues = New System.Windows.Forms.GroupBox()
        Me.LblValuesCreditNoteCount = New System.Windows.Forms.Label()
        Me.LblValuesCreditNoteNCount = New System.Windows.Forms.Label()
        Me.LblValuesCreditNoteACount = New System.Windows.Forms.Label()
        Me.LblValuesCreditNoteTitle = New System.Windows.Forms.Label()
        Me.LblValuesCreditNoteTotal = New System.Windows.Forms.Label()
        Me.LblValuesCreditNoteTaxAmount = New System.Windows.Forms.Label()
        Me.LblValuesCreditNoteAmount = New System.Windows.Forms.Label()
        Me.LblValuesPaymentCount = New System.Windows.Forms.Label()
        Me.LblValuesPaymentNCount = New System.Windows.Forms.Label()
        Me.LblValuesPaymentACount = New System.Windows.Forms.Label()
        Me.LblValuesPaymentTitle = New System.Windows.Forms.Label()
        Me.LblValuesInvoiceCount = New System.Windows.Forms.Label()
        Me.LblValuesInvoiceNCount = New System.Windows.Forms.Label()
        Me.LblValuesInvoiceACount = New System.Windows.Forms.Label()
        Me.LblValuesInvoiceTitle = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentCreditNoteCount = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentCreditNoteNCount = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentCreditNoteACount = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentCreditNoteTitle = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentInvoiceCount = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentInvoiceNCount = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentInvoiceACount = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentInvoiceTitle = New System.Windows.Forms.Label()
        Me.LblValuesPaymentTotal = New System.Windows.Forms.Label()
        Me.LblValuesInvoiceTotal = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentCreditNoteTotal = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentInvoiceTotal = New System.Windows.Forms.Label()
        Me.LblValuesPaymentTaxAmount = New System.Windows.Forms.Label()
        Me.LblValuesInvoiceTaxAmount = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentCreditNoteTaxAmount = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentInvoiceTaxAmount = New System.Windows.Forms.Label()
        Me.LblValuesPaymentAmount = New System.Windows.Forms.Label()
        Me.LblValuesInvoiceAmount = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentCreditNoteAmount = New System.Windows.Forms.Label()
        Me.LblValuesDownPaymentInvoiceAmount = New System.Windows.Forms.Label()
        Me.LblValuesAmountTitle = New System.Windows.Forms.Label()
        Me.LblValuesTaxAmountTitle = New System.Windows.Forms.Label()
        Me.LblValuesTotalTitle = New System.Windows.Forms.Label()
        Me.LblValuesSeparator = New System.Windows.Forms.Label()
        Me.TlbMain = New System.Windows.Forms.ToolStrip()
        Me.BtnSave = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.BtnPrint = New System.Windows.Forms.ToolStripButton()
        Me.BtnCancel = New System.Windows.Forms.ToolStripButton()
        Me.GrpProcess = New System.Windows.Forms.GroupBox()
        Me.GrpProcessDescription = New System.Windows.Forms.GroupBox()
        Me.TxtProcessDescription = New System.Windows.Forms.TextBox()
        Me.LblProcessCode = New System.Windows.Forms.Label()
        Me.TxtProcessName = New System.Windows.Forms.TextBox()
        Me.GrpInformation = New System.Windows.Forms.GroupBox()
        Me.BtnInformationSellerUnlock = New System.Windows.Forms.Button()
        Me.BtnInformationTaxPercentageUnlock = New System.Windows.Forms.Button()
        Me.CmbInformationTaxExemption = New System.Windows.Forms.ComboBox()
        Me.LblInformationConstructionTitle = New System.Windows.Forms.Label()
        Me.BtnInformationConstructionSelector = New System.Windows.Forms.Button()
        Me.LblInformationSellerTitle = New System.Windows.Forms.Label()
        Me.CmbInformationSeller = New System.Windows.Forms.ComboBox()
        Me.CmbInformationTaxPercentage = New System.Windows.Forms.ComboBox()
        Me.LblInformationIsActive = New System.Windows.Forms.Label()
        Me.LblInformationStatus = New System.Windows.Forms.Label()
        Me.LblInformationEndDateTitle = New System.Windows.Forms.Label()
        Me.LblInformationBeginDateTitle = New System.Windows.Forms.Label()
        Me.LblInformationCurrencyTitle = New System.Windows.Forms.Label()
        Me.LblInformationCurrency = New System.Windows.Forms.Label()
        Me.LblInformationDateSeparator = New System.Windows.Forms.Label()
        Me.LblInformationBeginDate = New System.Windows.Forms.Label()
        Me.LblInformationEndDate = New System.Windows.Forms.Label()
        Me.LblInformationTaxPercentageTitle = New System.Windows.Forms.Label()
        Me.LblInformationConstruction = New System.Windows.Forms.Label()
        Me.GrpCustomer = New System.Windows.Forms.GroupBox()
        Me.BtnCustomerSelector = New System.Windows.Forms.Button()
        Me.LblCustomerAddress = New System.Windows.Forms.Label()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.GrpComments = New System.Windows.Forms.GroupBox()
        Me.TxtComments = New System.Windows.Forms.TextBox()
        Me.GrpDocuments = New System.Windows.Forms.GroupBox()
        Me.DgvDocuments = New System.Windows.Forms.DataGridView()
        Me.DgcID = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcIssueDate = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcDocumentCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcSourceDocumentCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcType = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcAmount = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcTaxAmount = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcTotal = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcIsIssued = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.DgcStatus = New DevComponents.DotNetBar.Controls.DataGridViewCheckBoxXColumn()
        Me.PnlDocumentInformation = New System.Windows.Forms.Panel()
        Me.LblDocumentInformation = New System.Windows.Forms.Label()
        Me.TlpDownPaymentProcess.SuspendLayout()
        Me.StaMain.SuspendLayout()
        Me.GrpValues.SuspendLayout()
        Me.TlbMain.SuspendLayout()
        Me.GrpProcess.SuspendLayout()
        Me.GrpProcessDescription.SuspendLayout()
        Me.GrpInformation.SuspendLayout()
        Me.GrpCustomer.SuspendLayout()
        Me.GrpComments.SuspendLayout()
        Me.GrpDocuments.SuspendLayout()
        CType(Me.DgvDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDocumentInformation.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpDownPaymentProcess
        '
        Me.TlpDownPaymentProcess.ColumnCount = 3
        Me.TlpDownPaymentProcess.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TlpDownPaymentProcess.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TlpDownPaymentProcess.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TlpDownPaymentProcess.Controls.Add(Me.StaMain, 0, 5)
        Me.TlpDownPaymentProcess.Controls.Add(Me.GrpValues, 2, 1)
        Me.TlpDownPaymentProcess.Controls.Add(Me.TlbMain, 0, 0)
        Me.TlpDownPaymentProcess.Controls.Add(Me.GrpProcess, 1, 0)
        Me.TlpDownPaymentProcess.Controls.Add(Me.GrpInformation, 2, 0)
        Me.TlpDownPaymentProcess.Controls.Add(Me.GrpCustomer, 1, 1)
        Me.TlpDownPaymentProcess.Controls.Add(Me.GrpComments, 1, 2)
        Me.TlpDownPaymentProcess.Controls.Add(Me.GrpDocuments, 1, 3)
        Me.TlpDownPaymentProcess.Controls.Add(Me.PnlDocumentInformation, 1, 4)
        Me.TlpDownPaymentProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TlpDownPaymentProcess.Location = New System.Drawing.Point(0, 0)
        Me.TlpDownPaymentProcess.Name = "TlpDownPaymentProcess"
        Me.TlpDownPaymentProcess.RowCount = 6
        Me.TlpDownPaymentProcess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TlpDownPaymentProcess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TlpDownPaymentProcess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TlpDownPaymentProcess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpDownPaymentProcess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpDownPaymentProcess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TlpDownPaymentProcess.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TlpDownPaymentProcess.Size = New System.Drawing.Size(1008, 636)
        Me.TlpDownPaymentProcess.TabIndex = 0
        '
        'StaMain
        '
        Me.TlpDownPaymentProcess.SetColumnSpan(Me.StaMain, 3)
        Me.StaMain.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StaMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblMainCreated, Me.LblMainCreatedAt, Me.LblMainCreatedSeparator, Me.LblMainCreatedBy, Me.LblMainSeparator1, Me.LblMainUpdated, Me.LblMainUpdatedAt, Me.LblMainUpdatedSeparator, Me.LblMainUpdatedBy, Me.LblMainSeparator2, Me.LblMainDeleted, Me.LblMainDeletedAt, Me.LblMainDeletedSeparator, Me.LblMainDeletedBy})
        Me.StaMain.Location = New System.Drawing.Point(0, 614)
        Me.StaMain.Name = "StaMain"
        Me.StaMain.Size = New System.Drawing.Size(1008, 22)
        Me.StaMain.TabIndex = 10
        Me.StaMain.Text = "StatusStrip1"
        '
        'LblMainCreated
        '
        Me.LblMainCreated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainCreated.Name = "LblMainCreated"
        Me.LblMainCreated.Size = New System.Drawing.Size(44, 17)
        Me.LblMainCreated.Text = "Criado:"
        Me.LblMainCreated.Visible = False
        '
        'LblMainCreatedAt
        '
        Me.LblMainCreatedAt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainCreatedAt.Name = "LblMainCreatedAt"
        Me.LblMainCreatedAt.Size = New System.Drawing.Size(94, 17)
        Me.LblMainCreatedAt.Text = "____-__-__ __:__:__"
        Me.LblMainCreatedAt.Visible = False
        '
        'LblMainCreatedSeparator
        '
        Me.LblMainCreatedSeparator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainCreatedSeparator.Name = "LblMainCreatedSeparator"
        Me.LblMainCreatedSeparator.Size = New System.Drawing.Size(17, 17)
        Me.LblMainCreatedSeparator.Text = " - "
        Me.LblMainCreatedSeparator.Visible = False
        '
        'LblMainCreatedBy
        '
        Me.LblMainCreatedBy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainCreatedBy.Name = "LblMainCreatedBy"
        Me.LblMainCreatedBy.Size = New System.Drawing.Size(97, 17)
        Me.LblMainCreatedBy.Text = ".............................."
        Me.LblMainCreatedBy.Visible = False
        '
        'LblMainSeparator1
        '
        Me.LblMainSeparator1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainSeparator1.Name = "LblMainSeparator1"
        Me.LblMainSeparator1.Size = New System.Drawing.Size(16, 17)
        Me.LblMainSeparator1.Text = " | "
        Me.LblMainSeparator1.Visible = False
        '
        'LblMainUpdated
        '
        Me.LblMainUpdated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainUpdated.Name = "LblMainUpdated"
        Me.LblMainUpdated.Size = New System.Drawing.Size(54, 17)
        Me.LblMainUpdated.Text = "Alterado:"
        Me.LblMainUpdated.Visible = False
        '
        'LblMainUpdatedAt
        '
        Me.LblMainUpdatedAt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainUpdatedAt.Name = "LblMainUpdatedAt"
        Me.LblMainUpdatedAt.Size = New System.Drawing.Size(94, 17)
        Me.LblMainUpdatedAt.Text = "____-__-__ __:__:__"
        Me.LblMainUpdatedAt.Visible = False
        '
        'LblMainUpdatedSeparator
        '
        Me.LblMainUpdatedSeparator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainUpdatedSeparator.Name = "LblMainUpdatedSeparator"
        Me.LblMainUpdatedSeparator.Size = New System.Drawing.Size(17, 17)
        Me.LblMainUpdatedSeparator.Text = " - "
        Me.LblMainUpdatedSeparator.Visible = False
        '
        'LblMainUpdatedBy
        '
        Me.LblMainUpdatedBy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainUpdatedBy.Name = "LblMainUpdatedBy"
        Me.LblMainUpdatedBy.Size = New System.Drawing.Size(97, 17)
        Me.LblMainUpdatedBy.Text = ".............................."
        Me.LblMainUpdatedBy.Visible = False
        '
        'LblMainSeparator2
        '
        Me.LblMainSeparator2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainSeparator2.Name = "LblMainSeparator2"
        Me.LblMainSeparator2.Size = New System.Drawing.Size(16, 17)
        Me.LblMainSeparator2.Text = " | "
        Me.LblMainSeparator2.Visible = False
        '
        'LblMainDeleted
        '
        Me.LblMainDeleted.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainDeleted.Name = "LblMainDeleted"
        Me.LblMainDeleted.Size = New System.Drawing.Size(61, 17)
        Me.LblMainDeleted.Text = "Eliminado:"
        Me.LblMainDeleted.Visible = False
        '
        'LblMainDeletedAt
        '
        Me.LblMainDeletedAt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainDeletedAt.Name = "LblMainDeletedAt"
        Me.LblMainDeletedAt.Size = New System.Drawing.Size(94, 17)
        Me.LblMainDeletedAt.Text = "____-__-__ __:__:__"
        Me.LblMainDeletedAt.Visible = False
        '
        'LblMainDeletedSeparator
        '
        Me.LblMainDeletedSeparator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainDeletedSeparator.Name = "LblMainDeletedSeparator"
        Me.LblMainDeletedSeparator.Size = New System.Drawing.Size(17, 17)
        Me.LblMainDeletedSeparator.Text = " - "
        Me.LblMainDeletedSeparator.Visible = False
        '
        'LblMainDeletedBy
        '
        Me.LblMainDeletedBy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainDeletedBy.Name = "LblMainDeletedBy"
        Me.LblMainDeletedBy.Size = New System.Drawing.Size(97, 17)
        Me.LblMainDeletedBy.Text = ".............................."
        Me.LblMainDeletedBy.Visible = False
        '
        'GrpValues
        '
        Me.GrpValues.Controls.Add(Me.LblValuesCreditNoteCount)
        Me.GrpValues.Controls.Add(Me.LblValuesCreditNoteNCount)
        Me.GrpValues.Controls.Add(Me.LblValuesCreditNoteACount)
        Me.GrpValues.Controls.Add(Me.LblValuesCreditNoteTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesCreditNoteTotal)
        Me.GrpValues.Controls.Add(Me.LblValuesCreditNoteTaxAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesCreditNoteAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesPaymentCount)
        Me.GrpValues.Controls.Add(Me.LblValuesPaymentNCount)
        Me.GrpValues.Controls.Add(Me.LblValuesPaymentACount)
        Me.GrpValues.Controls.Add(Me.LblValuesPaymentTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesInvoiceCount)
        Me.GrpValues.Controls.Add(Me.LblValuesInvoiceNCount)
        Me.GrpValues.Controls.Add(Me.LblValuesInvoiceACount)
        Me.GrpValues.Controls.Add(Me.LblValuesInvoiceTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentCreditNoteCount)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentCreditNoteNCount)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentCreditNoteACount)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentCreditNoteTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentInvoiceCount)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentInvoiceNCount)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentInvoiceACount)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentInvoiceTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesPaymentTotal)
        Me.GrpValues.Controls.Add(Me.LblValuesInvoiceTotal)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentCreditNoteTotal)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentInvoiceTotal)
        Me.GrpValues.Controls.Add(Me.LblValuesPaymentTaxAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesInvoiceTaxAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentCreditNoteTaxAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentInvoiceTaxAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesPaymentAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesInvoiceAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentCreditNoteAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesDownPaymentInvoiceAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesAmountTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesTaxAmountTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesTotalTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesSeparator)
        Me.GrpValues.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpValues.Location = New System.Drawing.Point(669, 173)
        Me.GrpValues.Name = "GrpValues"
        Me.TlpDownPaymentProcess.SetRowSpan(Me.GrpValues, 2)
        Me.GrpValues.Size = New System.Drawing.Size(336, 219)
        Me.GrpValues.TabIndex = 13
        Me.GrpValues.TabStop = False
        Me.GrpValues.Text = "4. "
        '
        'LblValuesCreditNoteCount
        '
        Me.LblValuesCreditNoteCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesCreditNoteCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesCreditNoteCount.ForeColor = System.Drawing.Color.Navy
        Me.LblValuesCreditNoteCount.Location = New System.Drawing.Point(36, 113)
        Me.LblValuesCreditNoteCount.Name = "LblValuesCreditNoteCount"
        Me.LblValuesCreditNoteCount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesCreditNoteCount.TabIndex = 60
        Me.LblValuesCreditNoteCount.Text = "0"
        Me.LblValuesCreditNoteCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesCreditNoteNCount
        '
        Me.LblValuesCreditNoteNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesCreditNoteNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesCreditNoteNCount.ForeColor = System.Drawing.Color.Green
        Me.LblValuesCreditNoteNCount.Location = New System.Drawing.Point(49, 113)
        Me.LblValuesCreditNoteNCount.Name = "LblValuesCreditNoteNCount"
        Me.LblValuesCreditNoteNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesCreditNoteNCount.TabIndex = 59
        Me.LblValuesCreditNoteNCount.Text = "0"
        Me.LblValuesCreditNoteNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesCreditNoteACount
        '
        Me.LblValuesCreditNoteACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesCreditNoteACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesCreditNoteACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblValuesCreditNoteACount.Location = New System.Drawing.Point(62, 113)
        Me.LblValuesCreditNoteACount.Name = "LblValuesCreditNoteACount"
        Me.LblValuesCreditNoteACount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesCreditNoteACount.TabIndex = 58
        Me.LblValuesCreditNoteACount.Text = "0"
        Me.LblValuesCreditNoteACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesCreditNoteTitle
        '
        Me.LblValuesCreditNoteTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesCreditNoteTitle.AutoSize = True
        Me.LblValuesCreditNoteTitle.Location = New System.Drawing.Point(8, 116)
        Me.LblValuesCreditNoteTitle.Name = "LblValuesCreditNoteTitle"
        Me.LblValuesCreditNoteTitle.Size = New System.Drawing.Size(22, 13)
        Me.LblValuesCreditNoteTitle.TabIndex = 57
        Me.LblValuesCreditNoteTitle.Text = "NC"
        Me.LblValuesCreditNoteTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesCreditNoteTotal
        '
        Me.LblValuesCreditNoteTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesCreditNoteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesCreditNoteTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblValuesCreditNoteTotal.Location = New System.Drawing.Point(255, 113)
        Me.LblValuesCreditNoteTotal.Name = "LblValuesCreditNoteTotal"
        Me.LblValuesCreditNoteTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesCreditNoteTotal.TabIndex = 56
        Me.LblValuesCreditNoteTotal.Text = "0.000"
        Me.LblValuesCreditNoteTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesCreditNoteTaxAmount
        '
        Me.LblValuesCreditNoteTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesCreditNoteTaxAmount.ForeColor = System.Drawing.Color.Gray
        Me.LblValuesCreditNoteTaxAmount.Location = New System.Drawing.Point(174, 113)
        Me.LblValuesCreditNoteTaxAmount.Name = "LblValuesCreditNoteTaxAmount"
        Me.LblValuesCreditNoteTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesCreditNoteTaxAmount.TabIndex = 55
        Me.LblValuesCreditNoteTaxAmount.Text = "0.000"
        Me.LblValuesCreditNoteTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesCreditNoteAmount
        '
        Me.LblValuesCreditNoteAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesCreditNoteAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblValuesCreditNoteAmount.Location = New System.Drawing.Point(78, 113)
        Me.LblValuesCreditNoteAmount.Name = "LblValuesCreditNoteAmount"
        Me.LblValuesCreditNoteAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesCreditNoteAmount.TabIndex = 54
        Me.LblValuesCreditNoteAmount.Text = "0.000"
        Me.LblValuesCreditNoteAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesPaymentCount
        '
        Me.LblValuesPaymentCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesPaymentCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesPaymentCount.ForeColor = System.Drawing.Color.Navy
        Me.LblValuesPaymentCount.Location = New System.Drawing.Point(36, 136)
        Me.LblValuesPaymentCount.Name = "LblValuesPaymentCount"
        Me.LblValuesPaymentCount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesPaymentCount.TabIndex = 51
        Me.LblValuesPaymentCount.Text = "0"
        Me.LblValuesPaymentCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesPaymentNCount
        '
        Me.LblValuesPaymentNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesPaymentNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesPaymentNCount.ForeColor = System.Drawing.Color.Green
        Me.LblValuesPaymentNCount.Location = New System.Drawing.Point(49, 136)
        Me.LblValuesPaymentNCount.Name = "LblValuesPaymentNCount"
        Me.LblValuesPaymentNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesPaymentNCount.TabIndex = 50
        Me.LblValuesPaymentNCount.Text = "0"
        Me.LblValuesPaymentNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesPaymentACount
        '
        Me.LblValuesPaymentACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesPaymentACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesPaymentACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblValuesPaymentACount.Location = New System.Drawing.Point(62, 136)
        Me.LblValuesPaymentACount.Name = "LblValuesPaymentACount"
        Me.LblValuesPaymentACount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesPaymentACount.TabIndex = 49
        Me.LblValuesPaymentACount.Text = "0"
        Me.LblValuesPaymentACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesPaymentTitle
        '
        Me.LblValuesPaymentTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesPaymentTitle.AutoSize = True
        Me.LblValuesPaymentTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesPaymentTitle.Location = New System.Drawing.Point(0, 139)
        Me.LblValuesPaymentTitle.Name = "LblValuesPaymentTitle"
        Me.LblValuesPaymentTitle.Size = New System.Drawing.Size(32, 13)
        Me.LblValuesPaymentTitle.TabIndex = 48
        Me.LblValuesPaymentTitle.Text = "PGC"
        Me.LblValuesPaymentTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesInvoiceCount
        '
        Me.LblValuesInvoiceCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesInvoiceCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesInvoiceCount.ForeColor = System.Drawing.Color.Navy
        Me.LblValuesInvoiceCount.Location = New System.Drawing.Point(36, 90)
        Me.LblValuesInvoiceCount.Name = "LblValuesInvoiceCount"
        Me.LblValuesInvoiceCount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesInvoiceCount.TabIndex = 47
        Me.LblValuesInvoiceCount.Text = "0"
        Me.LblValuesInvoiceCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesInvoiceNCount
        '
        Me.LblValuesInvoiceNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesInvoiceNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesInvoiceNCount.ForeColor = System.Drawing.Color.Green
        Me.LblValuesInvoiceNCount.Location = New System.Drawing.Point(49, 90)
        Me.LblValuesInvoiceNCount.Name = "LblValuesInvoiceNCount"
        Me.LblValuesInvoiceNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesInvoiceNCount.TabIndex = 46
        Me.LblValuesInvoiceNCount.Text = "0"
        Me.LblValuesInvoiceNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesInvoiceACount
        '
        Me.LblValuesInvoiceACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesInvoiceACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesInvoiceACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblValuesInvoiceACount.Location = New System.Drawing.Point(62, 90)
        Me.LblValuesInvoiceACount.Name = "LblValuesInvoiceACount"
        Me.LblValuesInvoiceACount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesInvoiceACount.TabIndex = 45
        Me.LblValuesInvoiceACount.Text = "0"
        Me.LblValuesInvoiceACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesInvoiceTitle
        '
        Me.LblValuesInvoiceTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesInvoiceTitle.AutoSize = True
        Me.LblValuesInvoiceTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesInvoiceTitle.Location = New System.Drawing.Point(8, 93)
        Me.LblValuesInvoiceTitle.Name = "LblValuesInvoiceTitle"
        Me.LblValuesInvoiceTitle.Size = New System.Drawing.Size(22, 13)
        Me.LblValuesInvoiceTitle.TabIndex = 44
        Me.LblValuesInvoiceTitle.Text = "FT"
        Me.LblValuesInvoiceTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesDownPaymentCreditNoteCount
        '
        Me.LblValuesDownPaymentCreditNoteCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentCreditNoteCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesDownPaymentCreditNoteCount.ForeColor = System.Drawing.Color.Navy
        Me.LblValuesDownPaymentCreditNoteCount.Location = New System.Drawing.Point(36, 67)
        Me.LblValuesDownPaymentCreditNoteCount.Name = "LblValuesDownPaymentCreditNoteCount"
        Me.LblValuesDownPaymentCreditNoteCount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesDownPaymentCreditNoteCount.TabIndex = 43
        Me.LblValuesDownPaymentCreditNoteCount.Text = "0"
        Me.LblValuesDownPaymentCreditNoteCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesDownPaymentCreditNoteNCount
        '
        Me.LblValuesDownPaymentCreditNoteNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentCreditNoteNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesDownPaymentCreditNoteNCount.ForeColor = System.Drawing.Color.Green
        Me.LblValuesDownPaymentCreditNoteNCount.Location = New System.Drawing.Point(49, 67)
        Me.LblValuesDownPaymentCreditNoteNCount.Name = "LblValuesDownPaymentCreditNoteNCount"
        Me.LblValuesDownPaymentCreditNoteNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesDownPaymentCreditNoteNCount.TabIndex = 42
        Me.LblValuesDownPaymentCreditNoteNCount.Text = "0"
        Me.LblValuesDownPaymentCreditNoteNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesDownPaymentCreditNoteACount
        '
        Me.LblValuesDownPaymentCreditNoteACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentCreditNoteACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesDownPaymentCreditNoteACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblValuesDownPaymentCreditNoteACount.Location = New System.Drawing.Point(62, 67)
        Me.LblValuesDownPaymentCreditNoteACount.Name = "LblValuesDownPaymentCreditNoteACount"
        Me.LblValuesDownPaymentCreditNoteACount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesDownPaymentCreditNoteACount.TabIndex = 41
        Me.LblValuesDownPaymentCreditNoteACount.Text = "0"
        Me.LblValuesDownPaymentCreditNoteACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesDownPaymentCreditNoteTitle
        '
        Me.LblValuesDownPaymentCreditNoteTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentCreditNoteTitle.AutoSize = True
        Me.LblValuesDownPaymentCreditNoteTitle.Location = New System.Drawing.Point(3, 70)
        Me.LblValuesDownPaymentCreditNoteTitle.Name = "LblValuesDownPaymentCreditNoteTitle"
        Me.LblValuesDownPaymentCreditNoteTitle.Size = New System.Drawing.Size(29, 13)
        Me.LblValuesDownPaymentCreditNoteTitle.TabIndex = 40
        Me.LblValuesDownPaymentCreditNoteTitle.Text = "NCA"
        Me.LblValuesDownPaymentCreditNoteTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesDownPaymentInvoiceCount
        '
        Me.LblValuesDownPaymentInvoiceCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentInvoiceCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesDownPaymentInvoiceCount.ForeColor = System.Drawing.Color.Navy
        Me.LblValuesDownPaymentInvoiceCount.Location = New System.Drawing.Point(36, 44)
        Me.LblValuesDownPaymentInvoiceCount.Name = "LblValuesDownPaymentInvoiceCount"
        Me.LblValuesDownPaymentInvoiceCount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesDownPaymentInvoiceCount.TabIndex = 39
        Me.LblValuesDownPaymentInvoiceCount.Text = "0"
        Me.LblValuesDownPaymentInvoiceCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesDownPaymentInvoiceNCount
        '
        Me.LblValuesDownPaymentInvoiceNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentInvoiceNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesDownPaymentInvoiceNCount.ForeColor = System.Drawing.Color.Green
        Me.LblValuesDownPaymentInvoiceNCount.Location = New System.Drawing.Point(49, 44)
        Me.LblValuesDownPaymentInvoiceNCount.Name = "LblValuesDownPaymentInvoiceNCount"
        Me.LblValuesDownPaymentInvoiceNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesDownPaymentInvoiceNCount.TabIndex = 38
        Me.LblValuesDownPaymentInvoiceNCount.Text = "0"
        Me.LblValuesDownPaymentInvoiceNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesDownPaymentInvoiceACount
        '
        Me.LblValuesDownPaymentInvoiceACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentInvoiceACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesDownPaymentInvoiceACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblValuesDownPaymentInvoiceACount.Location = New System.Drawing.Point(62, 44)
        Me.LblValuesDownPaymentInvoiceACount.Name = "LblValuesDownPaymentInvoiceACount"
        Me.LblValuesDownPaymentInvoiceACount.Size = New System.Drawing.Size(11, 20)
        Me.LblValuesDownPaymentInvoiceACount.TabIndex = 37
        Me.LblValuesDownPaymentInvoiceACount.Text = "0"
        Me.LblValuesDownPaymentInvoiceACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesDownPaymentInvoiceTitle
        '
        Me.LblValuesDownPaymentInvoiceTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentInvoiceTitle.AutoSize = True
        Me.LblValuesDownPaymentInvoiceTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesDownPaymentInvoiceTitle.Location = New System.Drawing.Point(0, 47)
        Me.LblValuesDownPaymentInvoiceTitle.Name = "LblValuesDownPaymentInvoiceTitle"
        Me.LblValuesDownPaymentInvoiceTitle.Size = New System.Drawing.Size(30, 13)
        Me.LblValuesDownPaymentInvoiceTitle.TabIndex = 36
        Me.LblValuesDownPaymentInvoiceTitle.Text = "FTA"
        Me.LblValuesDownPaymentInvoiceTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblValuesPaymentTotal
        '
        Me.LblValuesPaymentTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesPaymentTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesPaymentTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblValuesPaymentTotal.Location = New System.Drawing.Point(255, 136)
        Me.LblValuesPaymentTotal.Name = "LblValuesPaymentTotal"
        Me.LblValuesPaymentTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesPaymentTotal.TabIndex = 35
        Me.LblValuesPaymentTotal.Text = "0.000"
        Me.LblValuesPaymentTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesInvoiceTotal
        '
        Me.LblValuesInvoiceTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesInvoiceTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesInvoiceTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblValuesInvoiceTotal.Location = New System.Drawing.Point(255, 90)
        Me.LblValuesInvoiceTotal.Name = "LblValuesInvoiceTotal"
        Me.LblValuesInvoiceTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesInvoiceTotal.TabIndex = 34
        Me.LblValuesInvoiceTotal.Text = "0.000"
        Me.LblValuesInvoiceTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesDownPaymentCreditNoteTotal
        '
        Me.LblValuesDownPaymentCreditNoteTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentCreditNoteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesDownPaymentCreditNoteTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblValuesDownPaymentCreditNoteTotal.Location = New System.Drawing.Point(255, 67)
        Me.LblValuesDownPaymentCreditNoteTotal.Name = "LblValuesDownPaymentCreditNoteTotal"
        Me.LblValuesDownPaymentCreditNoteTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesDownPaymentCreditNoteTotal.TabIndex = 33
        Me.LblValuesDownPaymentCreditNoteTotal.Text = "0.000"
        Me.LblValuesDownPaymentCreditNoteTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesDownPaymentInvoiceTotal
        '
        Me.LblValuesDownPaymentInvoiceTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentInvoiceTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesDownPaymentInvoiceTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblValuesDownPaymentInvoiceTotal.Location = New System.Drawing.Point(255, 44)
        Me.LblValuesDownPaymentInvoiceTotal.Name = "LblValuesDownPaymentInvoiceTotal"
        Me.LblValuesDownPaymentInvoiceTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesDownPaymentInvoiceTotal.TabIndex = 32
        Me.LblValuesDownPaymentInvoiceTotal.Text = "0.000"
        Me.LblValuesDownPaymentInvoiceTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesPaymentTaxAmount
        '
        Me.LblValuesPaymentTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesPaymentTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesPaymentTaxAmount.ForeColor = System.Drawing.Color.Gray
        Me.LblValuesPaymentTaxAmount.Location = New System.Drawing.Point(174, 136)
        Me.LblValuesPaymentTaxAmount.Name = "LblValuesPaymentTaxAmount"
        Me.LblValuesPaymentTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesPaymentTaxAmount.TabIndex = 30
        Me.LblValuesPaymentTaxAmount.Text = "0.000"
        Me.LblValuesPaymentTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesInvoiceTaxAmount
        '
        Me.LblValuesInvoiceTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesInvoiceTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesInvoiceTaxAmount.ForeColor = System.Drawing.Color.DimGray
        Me.LblValuesInvoiceTaxAmount.Location = New System.Drawing.Point(174, 90)
        Me.LblValuesInvoiceTaxAmount.Name = "LblValuesInvoiceTaxAmount"
        Me.LblValuesInvoiceTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesInvoiceTaxAmount.TabIndex = 29
        Me.LblValuesInvoiceTaxAmount.Text = "0.000"
        Me.LblValuesInvoiceTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesDownPaymentCreditNoteTaxAmount
        '
        Me.LblValuesDownPaymentCreditNoteTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentCreditNoteTaxAmount.ForeColor = System.Drawing.Color.Gray
        Me.LblValuesDownPaymentCreditNoteTaxAmount.Location = New System.Drawing.Point(174, 67)
        Me.LblValuesDownPaymentCreditNoteTaxAmount.Name = "LblValuesDownPaymentCreditNoteTaxAmount"
        Me.LblValuesDownPaymentCreditNoteTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesDownPaymentCreditNoteTaxAmount.TabIndex = 28
        Me.LblValuesDownPaymentCreditNoteTaxAmount.Text = "0.000"
        Me.LblValuesDownPaymentCreditNoteTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesDownPaymentInvoiceTaxAmount
        '
        Me.LblValuesDownPaymentInvoiceTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentInvoiceTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesDownPaymentInvoiceTaxAmount.ForeColor = System.Drawing.Color.Gray
        Me.LblValuesDownPaymentInvoiceTaxAmount.Location = New System.Drawing.Point(174, 44)
        Me.LblValuesDownPaymentInvoiceTaxAmount.Name = "LblValuesDownPaymentInvoiceTaxAmount"
        Me.LblValuesDownPaymentInvoiceTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesDownPaymentInvoiceTaxAmount.TabIndex = 27
        Me.LblValuesDownPaymentInvoiceTaxAmount.Text = "0.000"
        Me.LblValuesDownPaymentInvoiceTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesPaymentAmount
        '
        Me.LblValuesPaymentAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesPaymentAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesPaymentAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblValuesPaymentAmount.Location = New System.Drawing.Point(78, 136)
        Me.LblValuesPaymentAmount.Name = "LblValuesPaymentAmount"
        Me.LblValuesPaymentAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesPaymentAmount.TabIndex = 25
        Me.LblValuesPaymentAmount.Text = "0.000"
        Me.LblValuesPaymentAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesInvoiceAmount
        '
        Me.LblValuesInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesInvoiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesInvoiceAmount.ForeColor = System.Drawing.Color.Black
        Me.LblValuesInvoiceAmount.Location = New System.Drawing.Point(78, 90)
        Me.LblValuesInvoiceAmount.Name = "LblValuesInvoiceAmount"
        Me.LblValuesInvoiceAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesInvoiceAmount.TabIndex = 24
        Me.LblValuesInvoiceAmount.Text = "0.000"
        Me.LblValuesInvoiceAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesDownPaymentCreditNoteAmount
        '
        Me.LblValuesDownPaymentCreditNoteAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentCreditNoteAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblValuesDownPaymentCreditNoteAmount.Location = New System.Drawing.Point(78, 67)
        Me.LblValuesDownPaymentCreditNoteAmount.Name = "LblValuesDownPaymentCreditNoteAmount"
        Me.LblValuesDownPaymentCreditNoteAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesDownPaymentCreditNoteAmount.TabIndex = 23
        Me.LblValuesDownPaymentCreditNoteAmount.Text = "0.000"
        Me.LblValuesDownPaymentCreditNoteAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesDownPaymentInvoiceAmount
        '
        Me.LblValuesDownPaymentInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesDownPaymentInvoiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesDownPaymentInvoiceAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblValuesDownPaymentInvoiceAmount.Location = New System.Drawing.Point(78, 44)
        Me.LblValuesDownPaymentInvoiceAmount.Name = "LblValuesDownPaymentInvoiceAmount"
        Me.LblValuesDownPaymentInvoiceAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesDownPaymentInvoiceAmount.TabIndex = 17
        Me.LblValuesDownPaymentInvoiceAmount.Text = "0.000"
        Me.LblValuesDownPaymentInvoiceAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesAmountTitle
        '
        Me.LblValuesAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesAmountTitle.AutoSize = True
        Me.LblValuesAmountTitle.Location = New System.Drawing.Point(123, 16)
        Me.LblValuesAmountTitle.Name = "LblValuesAmountTitle"
        Me.LblValuesAmountTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblValuesAmountTitle.TabIndex = 13
        Me.LblValuesAmountTitle.Text = "Valor"
        Me.LblValuesAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTaxAmountTitle
        '
        Me.LblValuesTaxAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTaxAmountTitle.AutoSize = True
        Me.LblValuesTaxAmountTitle.Location = New System.Drawing.Point(225, 16)
        Me.LblValuesTaxAmountTitle.Name = "LblValuesTaxAmountTitle"
        Me.LblValuesTaxAmountTitle.Size = New System.Drawing.Size(24, 13)
        Me.LblValuesTaxAmountTitle.TabIndex = 11
        Me.LblValuesTaxAmountTitle.Text = "IVA"
        Me.LblValuesTaxAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTotalTitle
        '
        Me.LblValuesTotalTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTotalTitle.AutoSize = True
        Me.LblValuesTotalTitle.Location = New System.Drawing.Point(299, 16)
        Me.LblValuesTotalTitle.Name = "LblValuesTotalTitle"
        Me.LblValuesTotalTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblValuesTotalTitle.TabIndex = 9
        Me.LblValuesTotalTitle.Text = "Total"
        Me.LblValuesTotalTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesSeparator
        '
        Me.LblValuesSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesSeparator.ForeColor = System.Drawing.Color.DimGray
        Me.LblValuesSeparator.Location = New System.Drawing.Point(6, 20)
        Me.LblValuesSeparator.Name = "LblValuesSeparator"
        Me.LblValuesSeparator.Size = New System.Drawing.Size(333, 20)
        Me.LblValuesSeparator.TabIndex = 61
        Me.LblValuesSeparator.Text = "_____________________________________________________"
        Me.LblValuesSeparator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TlbMain
        '
        Me.TlbMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnSave, Me.BtnDelete, Me.BtnPrint, Me.BtnCancel})
        Me.TlbMain.Location = New System.Drawing.Point(0, 0)
        Me.TlbMain.Name = "TlbMain"
        Me.TlpDownPaymentProcess.SetRowSpan(Me.TlbMain, 5)
        Me.TlbMain.Size = New System.Drawing.Size(24, 614)
        Me.TlbMain.TabIndex = 3
        Me.TlbMain.Text = "ToolStrip2"
        '
        'BtnSave
        '
        Me.BtnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnSave.Image = My.Resources.Resources.apply_16
        Me.BtnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(21, 20)
        Me.BtnSave.Text = "Gravar"
        Me.BtnSave.Visible = False
        '
        'BtnDelete
        '
        Me.BtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDelete.Image = My.Resources.Resources.delete_16
        Me.BtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(21, 20)
        Me.BtnDelete.Text = "Anular"
        Me.BtnDelete.Visible = False
        '
        'BtnPrint
        '
        Me.BtnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnPrint.Image = My.Resources.Resources.printer11
        Me.BtnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(21, 20)
        Me.BtnPrint.Text = "Imprimir"
        Me.BtnPrint.Visible = False
        '
        'BtnCancel
        '
        Me.BtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCancel.Image = My.Resources.Resources.cancel_16
        Me.BtnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(21, 20)
        Me.BtnCancel.Text = "Cancelar"
        '
        'GrpProcess
        '
        Me.GrpProcess.Controls.Add(Me.GrpProcessDescription)
        Me.GrpProcess.Controls.Add(Me.LblProcessCode)
        Me.GrpProcess.Controls.Add(Me.TxtProcessName)
        Me.GrpProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpProcess.Location = New System.Drawing.Point(35, 3)
        Me.GrpProcess.Name = "GrpProcess"
        Me.GrpProcess.Size = New System.Drawing.Size(628, 164)
        Me.GrpProcess.TabIndex = 0
        Me.GrpProcess.TabStop = False
        Me.GrpProcess.Text = "1. Processo"
        '
        'GrpProcessDescription
        '
        Me.GrpProcessDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpProcessDescription.Controls.Add(Me.TxtProcessDescription)
        Me.GrpProcessDescription.Location = New System.Drawing.Point(9, 45)
        Me.GrpProcessDescription.Name = "GrpProcessDescription"
        Me.GrpProcessDescription.Size = New System.Drawing.Size(613, 119)
        Me.GrpProcessDescription.TabIndex = 2
        Me.GrpProcessDescription.TabStop = False
        Me.GrpProcessDescription.Text = "Descrição"
        '
        'TxtProcessDescription
        '
        Me.TxtProcessDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtProcessDescription.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtProcessDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TxtProcessDescription.Location = New System.Drawing.Point(6, 19)
        Me.TxtProcessDescription.MaxLength = 255
        Me.TxtProcessDescription.Multiline = True
        Me.TxtProcessDescription.Name = "TxtProcessDescription"
        Me.TxtProcessDescription.ReadOnly = True
        Me.TxtProcessDescription.Size = New System.Drawing.Size(601, 94)
        Me.TxtProcessDescription.TabIndex = 3
        '
        'LblProcessCode
        '
        Me.LblProcessCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCode.Location = New System.Drawing.Point(9, 19)
        Me.LblProcessCode.Name = "LblProcessCode"
        Me.LblProcessCode.Size = New System.Drawing.Size(100, 20)
        Me.LblProcessCode.TabIndex = 1
        Me.LblProcessCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtProcessName
        '
        Me.TxtProcessName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtProcessName.Location = New System.Drawing.Point(115, 19)
        Me.TxtProcessName.MaxLength = 50
        Me.TxtProcessName.Name = "TxtProcessName"
        Me.TxtProcessName.ReadOnly = True
        Me.TxtProcessName.Size = New System.Drawing.Size(507, 20)
        Me.TxtProcessName.TabIndex = 1
        '
        'GrpInformation
        '
        Me.GrpInformation.Controls.Add(Me.BtnInformationSellerUnlock)
        Me.GrpInformation.Controls.Add(Me.BtnInformationTaxPercentageUnlock)
        Me.GrpInformation.Controls.Add(Me.CmbInformationTaxExemption)
        Me.GrpInformation.Controls.Add(Me.LblInformationConstructionTitle)
        Me.GrpInformation.Controls.Add(Me.BtnInformationConstructionSelector)
        Me.GrpInformation.Controls.Add(Me.LblInformationSellerTitle)
        Me.GrpInformation.Controls.Add(Me.CmbInformationSeller)
        Me.GrpInformation.Controls.Add(Me.CmbInformationTaxPercentage)
        Me.GrpInformation.Controls.Add(Me.LblInformationIsActive)
        Me.GrpInformation.Controls.Add(Me.LblInformationStatus)
        Me.GrpInformation.Controls.Add(Me.LblInformationEndDateTitle)
        Me.GrpInformation.Controls.Add(Me.LblInformationBeginDateTitle)
        Me.GrpInformation.Controls.Add(Me.LblInformationCurrencyTitle)
        Me.GrpInformation.Controls.Add(Me.LblInformationCurrency)
        Me.GrpInformation.Controls.Add(Me.LblInformationDateSeparator)
        Me.GrpInformation.Controls.Add(Me.LblInformationBeginDate)
        Me.GrpInformation.Controls.Add(Me.LblInformationEndDate)
        Me.GrpInformation.Controls.Add(Me.LblInformationTaxPercentageTitle)
        Me.GrpInformation.Controls.Add(Me.LblInformationConstruction)
        Me.GrpInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpInformation.Location = New System.Drawing.Point(669, 3)
        Me.GrpInformation.Name = "GrpInformation"
        Me.GrpInformation.Size = New System.Drawing.Size(336, 164)
        Me.GrpInformation.TabIndex = 6
        Me.GrpInformation.TabStop = False
        Me.GrpInformation.Text = "3. "
        '
        'BtnInformationSellerUnlock
        '
        Me.BtnInformationSellerUnlock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnInformationSellerUnlock.BackgroundImage = My.Resources.Resources.encrypted
        Me.BtnInformationSellerUnlock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnInformationSellerUnlock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInformationSellerUnlock.ForeColor = System.Drawing.SystemColors.Control
        Me.BtnInformationSellerUnlock.Location = New System.Drawing.Point(12, 94)
        Me.BtnInformationSellerUnlock.Name = "BtnInformationSellerUnlock"
        Me.BtnInformationSellerUnlock.Size = New System.Drawing.Size(24, 24)
        Me.BtnInformationSellerUnlock.TabIndex = 10
        Me.BtnInformationSellerUnlock.UseVisualStyleBackColor = True
        Me.BtnInformationSellerUnlock.Visible = False
        '
        'BtnInformationTaxPercentageUnlock
        '
        Me.BtnInformationTaxPercentageUnlock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnInformationTaxPercentageUnlock.BackgroundImage = My.Resources.Resources.encrypted
        Me.BtnInformationTaxPercentageUnlock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnInformationTaxPercentageUnlock.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInformationTaxPercentageUnlock.ForeColor = System.Drawing.SystemColors.Control
        Me.BtnInformationTaxPercentageUnlock.Location = New System.Drawing.Point(12, 24)
        Me.BtnInformationTaxPercentageUnlock.Name = "BtnInformationTaxPercentageUnlock"
        Me.BtnInformationTaxPercentageUnlock.Size = New System.Drawing.Size(24, 24)
        Me.BtnInformationTaxPercentageUnlock.TabIndex = 7
        Me.BtnInformationTaxPercentageUnlock.UseVisualStyleBackColor = True
        Me.BtnInformationTaxPercentageUnlock.Visible = False
        '
        'CmbInformationTaxExemption
        '
        Me.CmbInformationTaxExemption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbInformationTaxExemption.Enabled = False
        Me.CmbInformationTaxExemption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbInformationTaxExemption.ForeColor = System.Drawing.Color.Black
        Me.CmbInformationTaxExemption.FormattingEnabled = True
        Me.CmbInformationTaxExemption.Location = New System.Drawing.Point(36, 53)
        Me.CmbInformationTaxExemption.Name = "CmbInformationTaxExemption"
        Me.CmbInformationTaxExemption.Size = New System.Drawing.Size(294, 21)
        Me.CmbInformationTaxExemption.TabIndex = 9
        '
        'LblInformationConstructionTitle
        '
        Me.LblInformationConstructionTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationConstructionTitle.AutoSize = True
        Me.LblInformationConstructionTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInformationConstructionTitle.Location = New System.Drawing.Point(36, 125)
        Me.LblInformationConstructionTitle.Name = "LblInformationConstructionTitle"
        Me.LblInformationConstructionTitle.Size = New System.Drawing.Size(25, 12)
        Me.LblInformationConstructionTitle.TabIndex = 62
        Me.LblInformationConstructionTitle.Text = "Obra"
        Me.LblInformationConstructionTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'BtnInformationConstructionSelector
        '
        Me.BtnInformationConstructionSelector.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnInformationConstructionSelector.BackgroundImage = My.Resources.Resources.kghostview1
        Me.BtnInformationConstructionSelector.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnInformationConstructionSelector.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnInformationConstructionSelector.ForeColor = System.Drawing.SystemColors.Control
        Me.BtnInformationConstructionSelector.Location = New System.Drawing.Point(12, 133)
        Me.BtnInformationConstructionSelector.Name = "BtnInformationConstructionSelector"
        Me.BtnInformationConstructionSelector.Size = New System.Drawing.Size(24, 24)
        Me.BtnInformationConstructionSelector.TabIndex = 12
        Me.BtnInformationConstructionSelector.UseVisualStyleBackColor = True
        Me.BtnInformationConstructionSelector.Visible = False
        '
        'LblInformationSellerTitle
        '
        Me.LblInformationSellerTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationSellerTitle.AutoSize = True
        Me.LblInformationSellerTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInformationSellerTitle.Location = New System.Drawing.Point(34, 83)
        Me.LblInformationSellerTitle.Name = "LblInformationSellerTitle"
        Me.LblInformationSellerTitle.Size = New System.Drawing.Size(45, 12)
        Me.LblInformationSellerTitle.TabIndex = 57
        Me.LblInformationSellerTitle.Text = "Vendedor"
        Me.LblInformationSellerTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'CmbInformationSeller
        '
        Me.CmbInformationSeller.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbInformationSeller.Enabled = False
        Me.CmbInformationSeller.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbInformationSeller.ForeColor = System.Drawing.Color.Black
        Me.CmbInformationSeller.FormattingEnabled = True
        Me.CmbInformationSeller.Location = New System.Drawing.Point(36, 96)
        Me.CmbInformationSeller.Name = "CmbInformationSeller"
        Me.CmbInformationSeller.Size = New System.Drawing.Size(228, 21)
        Me.CmbInformationSeller.TabIndex = 11
        '
        'CmbInformationTaxPercentage
        '
        Me.CmbInformationTaxPercentage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbInformationTaxPercentage.Enabled = False
        Me.CmbInformationTaxPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbInformationTaxPercentage.ForeColor = System.Drawing.Color.Black
        Me.CmbInformationTaxPercentage.FormattingEnabled = True
        Me.CmbInformationTaxPercentage.Location = New System.Drawing.Point(36, 26)
        Me.CmbInformationTaxPercentage.Name = "CmbInformationTaxPercentage"
        Me.CmbInformationTaxPercentage.Size = New System.Drawing.Size(132, 21)
        Me.CmbInformationTaxPercentage.TabIndex = 8
        '
        'LblInformationIsActive
        '
        Me.LblInformationIsActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationIsActive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInformationIsActive.ForeColor = System.Drawing.Color.Silver
        Me.LblInformationIsActive.Location = New System.Drawing.Point(294, 137)
        Me.LblInformationIsActive.Name = "LblInformationIsActive"
        Me.LblInformationIsActive.Size = New System.Drawing.Size(15, 20)
        Me.LblInformationIsActive.TabIndex = 11
        Me.LblInformationIsActive.Text = "T"
        Me.LblInformationIsActive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblInformationStatus
        '
        Me.LblInformationStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInformationStatus.ForeColor = System.Drawing.Color.Silver
        Me.LblInformationStatus.Location = New System.Drawing.Point(315, 137)
        Me.LblInformationStatus.Name = "LblInformationStatus"
        Me.LblInformationStatus.Size = New System.Drawing.Size(15, 20)
        Me.LblInformationStatus.TabIndex = 10
        Me.LblInformationStatus.Text = "A"
        Me.LblInformationStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblInformationEndDateTitle
        '
        Me.LblInformationEndDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationEndDateTitle.AutoSize = True
        Me.LblInformationEndDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInformationEndDateTitle.Location = New System.Drawing.Point(307, 16)
        Me.LblInformationEndDateTitle.Name = "LblInformationEndDateTitle"
        Me.LblInformationEndDateTitle.Size = New System.Drawing.Size(23, 13)
        Me.LblInformationEndDateTitle.TabIndex = 8
        Me.LblInformationEndDateTitle.Text = "Fim"
        Me.LblInformationEndDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblInformationBeginDateTitle
        '
        Me.LblInformationBeginDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationBeginDateTitle.AutoSize = True
        Me.LblInformationBeginDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInformationBeginDateTitle.Location = New System.Drawing.Point(185, 16)
        Me.LblInformationBeginDateTitle.Name = "LblInformationBeginDateTitle"
        Me.LblInformationBeginDateTitle.Size = New System.Drawing.Size(34, 13)
        Me.LblInformationBeginDateTitle.TabIndex = 7
        Me.LblInformationBeginDateTitle.Text = "Início"
        Me.LblInformationBeginDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblInformationCurrencyTitle
        '
        Me.LblInformationCurrencyTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationCurrencyTitle.AutoSize = True
        Me.LblInformationCurrencyTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInformationCurrencyTitle.Location = New System.Drawing.Point(296, 83)
        Me.LblInformationCurrencyTitle.Name = "LblInformationCurrencyTitle"
        Me.LblInformationCurrencyTitle.Size = New System.Drawing.Size(34, 12)
        Me.LblInformationCurrencyTitle.TabIndex = 6
        Me.LblInformationCurrencyTitle.Text = "Moeda"
        Me.LblInformationCurrencyTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblInformationCurrency
        '
        Me.LblInformationCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationCurrency.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInformationCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInformationCurrency.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.LblInformationCurrency.Location = New System.Drawing.Point(270, 95)
        Me.LblInformationCurrency.Name = "LblInformationCurrency"
        Me.LblInformationCurrency.Size = New System.Drawing.Size(60, 20)
        Me.LblInformationCurrency.TabIndex = 5
        Me.LblInformationCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblInformationDateSeparator
        '
        Me.LblInformationDateSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationDateSeparator.Location = New System.Drawing.Point(251, 29)
        Me.LblInformationDateSeparator.Name = "LblInformationDateSeparator"
        Me.LblInformationDateSeparator.Size = New System.Drawing.Size(10, 20)
        Me.LblInformationDateSeparator.TabIndex = 4
        Me.LblInformationDateSeparator.Text = "-"
        '
        'LblInformationBeginDate
        '
        Me.LblInformationBeginDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationBeginDate.ForeColor = System.Drawing.Color.Green
        Me.LblInformationBeginDate.Location = New System.Drawing.Point(182, 29)
        Me.LblInformationBeginDate.Name = "LblInformationBeginDate"
        Me.LblInformationBeginDate.Size = New System.Drawing.Size(63, 20)
        Me.LblInformationBeginDate.TabIndex = 3
        Me.LblInformationBeginDate.Text = "____-__-__"
        Me.LblInformationBeginDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblInformationEndDate
        '
        Me.LblInformationEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationEndDate.ForeColor = System.Drawing.Color.Maroon
        Me.LblInformationEndDate.Location = New System.Drawing.Point(267, 29)
        Me.LblInformationEndDate.Name = "LblInformationEndDate"
        Me.LblInformationEndDate.Size = New System.Drawing.Size(63, 20)
        Me.LblInformationEndDate.TabIndex = 2
        Me.LblInformationEndDate.Text = "____-__-__"
        Me.LblInformationEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblInformationTaxPercentageTitle
        '
        Me.LblInformationTaxPercentageTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationTaxPercentageTitle.AutoSize = True
        Me.LblInformationTaxPercentageTitle.Location = New System.Drawing.Point(133, 14)
        Me.LblInformationTaxPercentageTitle.Name = "LblInformationTaxPercentageTitle"
        Me.LblInformationTaxPercentageTitle.Size = New System.Drawing.Size(35, 13)
        Me.LblInformationTaxPercentageTitle.TabIndex = 54
        Me.LblInformationTaxPercentageTitle.Text = "% IVA"
        Me.LblInformationTaxPercentageTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblInformationConstruction
        '
        Me.LblInformationConstruction.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInformationConstruction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblInformationConstruction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInformationConstruction.Location = New System.Drawing.Point(36, 137)
        Me.LblInformationConstruction.Name = "LblInformationConstruction"
        Me.LblInformationConstruction.Size = New System.Drawing.Size(228, 20)
        Me.LblInformationConstruction.TabIndex = 58
        Me.LblInformationConstruction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrpCustomer
        '
        Me.GrpCustomer.Controls.Add(Me.BtnCustomerSelector)
        Me.GrpCustomer.Controls.Add(Me.LblCustomerAddress)
        Me.GrpCustomer.Controls.Add(Me.LblCustomer)
        Me.GrpCustomer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpCustomer.Location = New System.Drawing.Point(35, 173)
        Me.GrpCustomer.Name = "GrpCustomer"
        Me.GrpCustomer.Size = New System.Drawing.Size(628, 94)
        Me.GrpCustomer.TabIndex = 4
        Me.GrpCustomer.TabStop = False
        Me.GrpCustomer.Text = "2. Entidade"
        '
        'BtnCustomerSelector
        '
        Me.BtnCustomerSelector.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCustomerSelector.BackgroundImage = My.Resources.Resources.kghostview1
        Me.BtnCustomerSelector.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCustomerSelector.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCustomerSelector.ForeColor = System.Drawing.SystemColors.Control
        Me.BtnCustomerSelector.Location = New System.Drawing.Point(6, 14)
        Me.BtnCustomerSelector.Name = "BtnCustomerSelector"
        Me.BtnCustomerSelector.Size = New System.Drawing.Size(24, 24)
        Me.BtnCustomerSelector.TabIndex = 5
        Me.BtnCustomerSelector.UseVisualStyleBackColor = False
        Me.BtnCustomerSelector.Visible = False
        '
        'LblCustomerAddress
        '
        Me.LblCustomerAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomerAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerAddress.ForeColor = System.Drawing.Color.DimGray
        Me.LblCustomerAddress.Location = New System.Drawing.Point(39, 36)
        Me.LblCustomerAddress.Name = "LblCustomerAddress"
        Me.LblCustomerAddress.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.LblCustomerAddress.Size = New System.Drawing.Size(583, 55)
        Me.LblCustomerAddress.TabIndex = 8
        '
        'LblCustomer
        '
        Me.LblCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomer.Location = New System.Drawing.Point(27, 16)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(595, 20)
        Me.LblCustomer.TabIndex = 6
        Me.LblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrpComments
        '
        Me.GrpComments.Controls.Add(Me.TxtComments)
        Me.GrpComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpComments.Location = New System.Drawing.Point(35, 273)
        Me.GrpComments.Name = "GrpComments"
        Me.GrpComments.Size = New System.Drawing.Size(628, 119)
        Me.GrpComments.TabIndex = 13
        Me.GrpComments.TabStop = False
        Me.GrpComments.Text = "5. Observações"
        '
        'TxtComments
        '
        Me.TxtComments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtComments.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtComments.ForeColor = System.Drawing.Color.Gray
        Me.TxtComments.Location = New System.Drawing.Point(6, 19)
        Me.TxtComments.MaxLength = 3072
        Me.TxtComments.Multiline = True
        Me.TxtComments.Name = "TxtComments"
        Me.TxtComments.ReadOnly = True
        Me.TxtComments.Size = New System.Drawing.Size(616, 94)
        Me.TxtComments.TabIndex = 14
        '
        'GrpDocuments
        '
        Me.TlpDownPaymentProcess.SetColumnSpan(Me.GrpDocuments, 2)
        Me.GrpDocuments.Controls.Add(Me.DgvDocuments)
        Me.GrpDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDocuments.Location = New System.Drawing.Point(35, 398)
        Me.GrpDocuments.Name = "GrpDocuments"
        Me.GrpDocuments.Size = New System.Drawing.Size(970, 183)
        Me.GrpDocuments.TabIndex = 7
        Me.GrpDocuments.TabStop = False
        Me.GrpDocuments.Text = "Documentos"
        '
        'DgvDocuments
        '
        Me.DgvDocuments.AllowUserToAddRows = False
        Me.DgvDocuments.AllowUserToDeleteRows = False
        Me.DgvDocuments.AllowUserToResizeColumns = False
        Me.DgvDocuments.AllowUserToResizeRows = False
        Me.DgvDocuments.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.DgvDocuments.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgvDocuments.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvDocuments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DgvDocuments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDocuments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DgcID, Me.DgcIssueDate, Me.DgcDocumentCode, Me.DgcSourceDocumentCode, Me.DgcType, Me.DgcAmount, Me.DgcTaxAmount, Me.DgcTotal, Me.DgcIsIssued, Me.DgcStatus})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvDocuments.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgvDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDocuments.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvDocuments.EnableHeadersVisualStyles = False
        Me.DgvDocuments.Location = New System.Drawing.Point(3, 16)
        Me.DgvDocuments.MultiSelect = False
        Me.DgvDocuments.Name = "DgvDocuments"
        Me.DgvDocuments.ReadOnly = True
        Me.DgvDocuments.RowHeadersVisible = False
        Me.DgvDocuments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDocuments.Size = New System.Drawing.Size(964, 164)
        Me.DgvDocuments.TabIndex = 0
        '
        'DgcID
        '
        Me.DgcID.HeaderText = "ID"
        Me.DgcID.Name = "DgcID"
        Me.DgcID.ReadOnly = True
        Me.DgcID.Visible = False
        '
        'DgcIssueDate
        '
        Me.DgcIssueDate.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcIssueDate.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgcIssueDate.HeaderText = "Data"
        Me.DgcIssueDate.Name = "DgcIssueDate"
        Me.DgcIssueDate.ReadOnly = True
        '
        'DgcDocumentCode
        '
        Me.DgcDocumentCode.HeaderText = "Código"
        Me.DgcDocumentCode.Name = "DgcDocumentCode"
        Me.DgcDocumentCode.ReadOnly = True
        '
        'DgcSourceDocumentCode
        '
        Me.DgcSourceDocumentCode.HeaderText = "Fonte"
        Me.DgcSourceDocumentCode.Name = "DgcSourceDocumentCode"
        Me.DgcSourceDocumentCode.ReadOnly = True
        '
        'DgcType
        '
        Me.DgcType.HeaderText = "Tipo"
        Me.DgcType.Name = "DgcType"
        Me.DgcType.ReadOnly = True
        Me.DgcType.Width = 75
        '
        'DgcAmount
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcAmount.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgcAmount.HeaderText = "Valor"
        Me.DgcAmount.Name = "DgcAmount"
        Me.DgcAmount.ReadOnly = True
        '
        'DgcTaxAmount
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTaxAmount.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgcTaxAmount.HeaderText = "IVA"
        Me.DgcTaxAmount.Name = "DgcTaxAmount"
        Me.DgcTaxAmount.ReadOnly = True
        '
        'DgcTotal
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcTotal.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgcTotal.HeaderText = "Total"
        Me.DgcTotal.Name = "DgcTotal"
        Me.DgcTotal.ReadOnly = True
        '
        'DgcIsIssued
        '
        Me.DgcIsIssued.Checked = True
        Me.DgcIsIssued.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.DgcIsIssued.CheckValue = Nothing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgcIsIssued.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgcIsIssued.HeaderText = "E"
        Me.DgcIsIssued.Name = "DgcIsIssued"
        Me.DgcIsIssued.ReadOnly = True
        Me.DgcIsIssued.Width = 30
        '
        'DgcStatus
        '
        Me.DgcStatus.Checked = True
        Me.DgcStatus.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.DgcStatus.CheckValue = "N"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DgcStatus.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgcStatus.HeaderText = "A"
        Me.DgcStatus.Name = "DgcStatus"
        Me.DgcStatus.ReadOnly = True
        Me.DgcStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcStatus.Width = 30
        '
        'PnlDocumentInformation
        '
        Me.TlpDownPaymentProcess.SetColumnSpan(Me.PnlDocumentInformation, 2)
        Me.PnlDocumentInformation.Controls.Add(Me.LblDocumentInformation)
        Me.PnlDocumentInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDocumentInformation.Location = New System.Drawing.Point(35, 587)
        Me.PnlDocumentInformation.Name = "PnlDocumentInformation"
        Me.PnlDocumentInformation.Size = New System.Drawing.Size(970, 24)
        Me.PnlDocumentInformation.TabIndex = 8
        '
        'LblDocumentInformation
        '
        Me.LblDocumentInformation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDocumentInformation.BackColor = System.Drawing.Color.Gainsboro
        Me.LblDocumentInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentInformation.ForeColor = System.Drawing.Color.DarkGray
        Me.LblDocumentInformation.Location = New System.Drawing.Point(3, 0)
        Me.LblDocumentInformation.Name = "LblDocumentInformation"
        Me.LblDocumentInformation.Size = New System.Drawing.Size(964, 24)
        Me.LblDocumentInformation.TabIndex = 3
        '
        'FrmDPProcess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 636)
        Me.Controls.Add(Me.TlpDownPaymentProcess)
        Me.Name = "FrmDPProcess"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adiantamentos .: Processo"
        Me.TlpDownPaymentProcess.ResumeLayout(False)
        Me.TlpDownPaymentProcess.PerformLayout()
        Me.StaMain.ResumeLayout(False)
        Me.StaMain.PerformLayout()
        Me.GrpValues.ResumeLayout(False)
        Me.GrpValues.PerformLayout()
        Me.TlbMain.ResumeLayout(False)
        Me.TlbMain.PerformLayout()
        Me.GrpProcess.ResumeLayout(False)
        Me.GrpProcess.PerformLayout()
        Me.GrpProcessDescription.ResumeLayout(False)
        Me.GrpProcessDescription.PerformLayout()
        Me.GrpInformation.ResumeLayout(False)
        Me.GrpInformation.PerformLayout()
        Me.GrpCustomer.ResumeLayout(False)
        Me.GrpComments.ResumeLayout(False)
        Me.GrpComments.PerformLayout()
        Me.GrpDocuments.ResumeLayout(False)
        CType(Me.DgvDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDocumentInformation.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
