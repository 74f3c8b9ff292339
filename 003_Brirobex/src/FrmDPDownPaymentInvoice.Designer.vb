Partial Class FrmDPDownPaymentInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GrpValues = New System.Windows.Forms.GroupBox()
        Me.LblStatusAborted = New System.Windows.Forms.Label()
        Me.LblValuesSeparator = New System.Windows.Forms.Label()
        Me.NumValuesAmount = New System.Windows.Forms.NumericUpDown()
        Me.LblValuesAmountTitle = New System.Windows.Forms.Label()
        Me.LblValuesTaxAmountTitle = New System.Windows.Forms.Label()
        Me.LblValuesTaxAmount = New System.Windows.Forms.Label()
        Me.LblValuesTotalTitle = New System.Windows.Forms.Label()
        Me.LblValuesTotal = New System.Windows.Forms.Label()
        Me.LblValuesIssueDateTitle = New System.Windows.Forms.Label()
        Me.LblValuesIssueDate = New System.Windows.Forms.Label()
        Me.GrpDocument = New System.Windows.Forms.GroupBox()
        Me.LblDocumentDescriptionPrefix = New System.Windows.Forms.Label()
        Me.LblDocumentDescriptionTitle = New System.Windows.Forms.Label()
        Me.CmbDocumentSerie = New System.Windows.Forms.ComboBox()
        Me.TxtDocumentDescription = New System.Windows.Forms.TextBox()
        Me.LblDocumentSerieTitle = New System.Windows.Forms.Label()
        Me.LblDocumentCode = New System.Windows.Forms.Label()
        Me.GrpProcess = New System.Windows.Forms.GroupBox()
        Me.LblProcessTotalTitle = New System.Windows.Forms.Label()
        Me.LblProcessTaxAmountTitle = New System.Windows.Forms.Label()
        Me.LblProcessAmountTitle = New System.Windows.Forms.Label()
        Me.LblProcessTaxExemption = New System.Windows.Forms.Label()
        Me.LblProcessTaxPercentage = New System.Windows.Forms.Label()
        Me.LblProcessSeller = New System.Windows.Forms.Label()
        Me.LblProcessName = New System.Windows.Forms.Label()
        Me.GrpCustomer = New System.Windows.Forms.GroupBox()
        Me.LblCustomerAddress = New System.Windows.Forms.Label()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.LblProcessIsActive = New System.Windows.Forms.Label()
        Me.LblProcessStatus = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceCount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceNCount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceACount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceTitle = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceTotal = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceTaxAmount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentInvoiceAmount = New System.Windows.Forms.Label()
        Me.LblProcessEndDateTitle = New System.Windows.Forms.Label()
        Me.LblProcessBeginDateTitle = New System.Windows.Forms.Label()
        Me.LbProcessDateSeparator = New System.Windows.Forms.Label()
        Me.LblProcessBeginDate = New System.Windows.Forms.Label()
        Me.LblProcessEndDate = New System.Windows.Forms.Label()
        Me.LblProcessTaxPercentageTitle = New System.Windows.Forms.Label()
        Me.LblProcessConstructionTitle = New System.Windows.Forms.Label()
        Me.LblProcessSellerTitle = New System.Windows.Forms.Label()
        Me.LblProcessCurrencyTitle = New System.Windows.Forms.Label()
        Me.LblProcessCurrency = New System.Windows.Forms.Label()
        Me.LblProcessConstruction = New System.Windows.Forms.Label()
        Me.LblProcessCode = New System.Windows.Forms.Label()
        Me.LblProcessSeparator = New System.Windows.Forms.Label()
        Me.miniToolStrip = New System.Windows.Forms.ToolStrip()
        Me.BtnSave = New System.Windows.Forms.ToolStripButton()
        Me.BtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.BtnCancel = New System.Windows.Forms.ToolStripButton()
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
        Me.TblDPDownPaymentInvoice = New System.Windows.Forms.TableLayoutPanel()
        Me.TlbMain = New System.Windows.Forms.ToolStrip()
        Me.BtnIssue = New System.Windows.Forms.ToolStripButton()
        Me.BtnPrint = New System.Windows.Forms.ToolStripDropDownButton()
        Me.BtnPrintLogo1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnPrintLogo0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrpComments = New System.Windows.Forms.GroupBox()
        Me.TxtComments = New System.Windows.Forms.TextBox()
        Me.GrpValues.SuspendLayout()
        CType(Me.NumValuesAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDocument.SuspendLayout()
        Me.GrpProcess.SuspendLayout()
        Me.GrpCustomer.SuspendLayout()
        Me.StaMain.SuspendLayout()
        Me.TblDPDownPaymentInvoice.SuspendLayout()
        Me.TlbMain.SuspendLayout()
        Me.GrpComments.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpValues
        '
        Me.GrpValues.Controls.Add(Me.LblStatusAborted)
        Me.GrpValues.Controls.Add(Me.LblValuesSeparator)
        Me.GrpValues.Controls.Add(Me.NumValuesAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesAmountTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesTaxAmountTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesTaxAmount)
        Me.GrpValues.Controls.Add(Me.LblValuesTotalTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesTotal)
        Me.GrpValues.Controls.Add(Me.LblValuesIssueDateTitle)
        Me.GrpValues.Controls.Add(Me.LblValuesIssueDate)
        Me.GrpValues.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpValues.Location = New System.Drawing.Point(669, 188)
        Me.GrpValues.Name = "GrpValues"
        Me.GrpValues.Size = New System.Drawing.Size(336, 114)
        Me.GrpValues.TabIndex = 3
        Me.GrpValues.TabStop = False
        '
        'LblStatusAborted
        '
        Me.LblStatusAborted.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblStatusAborted.BackColor = System.Drawing.Color.Red
        Me.LblStatusAborted.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblStatusAborted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStatusAborted.ForeColor = System.Drawing.Color.White
        Me.LblStatusAborted.Location = New System.Drawing.Point(6, 9)
        Me.LblStatusAborted.Name = "LblStatusAborted"
        Me.LblStatusAborted.Size = New System.Drawing.Size(134, 20)
        Me.LblStatusAborted.TabIndex = 111
        Me.LblStatusAborted.Text = "ANULADO"
        Me.LblStatusAborted.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblStatusAborted.Visible = False
        '
        'LblValuesSeparator
        '
        Me.LblValuesSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesSeparator.ForeColor = System.Drawing.Color.DimGray
        Me.LblValuesSeparator.Location = New System.Drawing.Point(0, 49)
        Me.LblValuesSeparator.Name = "LblValuesSeparator"
        Me.LblValuesSeparator.Size = New System.Drawing.Size(336, 20)
        Me.LblValuesSeparator.TabIndex = 110
        Me.LblValuesSeparator.Text = "_____________________________________________________"
        Me.LblValuesSeparator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'NumValuesAmount
        '
        Me.NumValuesAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumValuesAmount.DecimalPlaces = 3
        Me.NumValuesAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumValuesAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.NumValuesAmount.Location = New System.Drawing.Point(65, 84)
        Me.NumValuesAmount.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NumValuesAmount.Name = "NumValuesAmount"
        Me.NumValuesAmount.Size = New System.Drawing.Size(103, 20)
        Me.NumValuesAmount.TabIndex = 4
        Me.NumValuesAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblValuesAmountTitle
        '
        Me.LblValuesAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesAmountTitle.AutoSize = True
        Me.LblValuesAmountTitle.Location = New System.Drawing.Point(123, 71)
        Me.LblValuesAmountTitle.Name = "LblValuesAmountTitle"
        Me.LblValuesAmountTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblValuesAmountTitle.TabIndex = 108
        Me.LblValuesAmountTitle.Text = "Valor"
        Me.LblValuesAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTaxAmountTitle
        '
        Me.LblValuesTaxAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTaxAmountTitle.AutoSize = True
        Me.LblValuesTaxAmountTitle.Location = New System.Drawing.Point(225, 71)
        Me.LblValuesTaxAmountTitle.Name = "LblValuesTaxAmountTitle"
        Me.LblValuesTaxAmountTitle.Size = New System.Drawing.Size(24, 13)
        Me.LblValuesTaxAmountTitle.TabIndex = 107
        Me.LblValuesTaxAmountTitle.Text = "IVA"
        Me.LblValuesTaxAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTaxAmount
        '
        Me.LblValuesTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesTaxAmount.ForeColor = System.Drawing.Color.DimGray
        Me.LblValuesTaxAmount.Location = New System.Drawing.Point(174, 84)
        Me.LblValuesTaxAmount.Name = "LblValuesTaxAmount"
        Me.LblValuesTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesTaxAmount.TabIndex = 106
        Me.LblValuesTaxAmount.Text = "0.00"
        Me.LblValuesTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesTotalTitle
        '
        Me.LblValuesTotalTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTotalTitle.AutoSize = True
        Me.LblValuesTotalTitle.Location = New System.Drawing.Point(299, 71)
        Me.LblValuesTotalTitle.Name = "LblValuesTotalTitle"
        Me.LblValuesTotalTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblValuesTotalTitle.TabIndex = 105
        Me.LblValuesTotalTitle.Text = "Total"
        Me.LblValuesTotalTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTotal
        '
        Me.LblValuesTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblValuesTotal.Location = New System.Drawing.Point(255, 84)
        Me.LblValuesTotal.Name = "LblValuesTotal"
        Me.LblValuesTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesTotal.TabIndex = 104
        Me.LblValuesTotal.Text = "0.00"
        Me.LblValuesTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesIssueDateTitle
        '
        Me.LblValuesIssueDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesIssueDateTitle.AutoSize = True
        Me.LblValuesIssueDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesIssueDateTitle.Location = New System.Drawing.Point(284, 13)
        Me.LblValuesIssueDateTitle.Name = "LblValuesIssueDateTitle"
        Me.LblValuesIssueDateTitle.Size = New System.Drawing.Size(46, 13)
        Me.LblValuesIssueDateTitle.TabIndex = 101
        Me.LblValuesIssueDateTitle.Text = "Emissão"
        Me.LblValuesIssueDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesIssueDate
        '
        Me.LblValuesIssueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesIssueDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesIssueDate.ForeColor = System.Drawing.Color.Green
        Me.LblValuesIssueDate.Location = New System.Drawing.Point(258, 26)
        Me.LblValuesIssueDate.Name = "LblValuesIssueDate"
        Me.LblValuesIssueDate.Size = New System.Drawing.Size(72, 20)
        Me.LblValuesIssueDate.TabIndex = 100
        Me.LblValuesIssueDate.Text = "____-__-__"
        Me.LblValuesIssueDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrpDocument
        '
        Me.GrpDocument.Controls.Add(Me.LblDocumentDescriptionPrefix)
        Me.GrpDocument.Controls.Add(Me.LblDocumentDescriptionTitle)
        Me.GrpDocument.Controls.Add(Me.CmbDocumentSerie)
        Me.GrpDocument.Controls.Add(Me.TxtDocumentDescription)
        Me.GrpDocument.Controls.Add(Me.LblDocumentSerieTitle)
        Me.GrpDocument.Controls.Add(Me.LblDocumentCode)
        Me.GrpDocument.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDocument.Location = New System.Drawing.Point(35, 188)
        Me.GrpDocument.Name = "GrpDocument"
        Me.GrpDocument.Size = New System.Drawing.Size(628, 114)
        Me.GrpDocument.TabIndex = 0
        Me.GrpDocument.TabStop = False
        Me.GrpDocument.Text = "Fatura de Adiantamento"
        '
        'LblDocumentDescriptionPrefix
        '
        Me.LblDocumentDescriptionPrefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocumentDescriptionPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentDescriptionPrefix.Location = New System.Drawing.Point(6, 85)
        Me.LblDocumentDescriptionPrefix.Name = "LblDocumentDescriptionPrefix"
        Me.LblDocumentDescriptionPrefix.Size = New System.Drawing.Size(172, 20)
        Me.LblDocumentDescriptionPrefix.TabIndex = 110
        Me.LblDocumentDescriptionPrefix.Text = "Adiantamento de Cliente relativo a "
        Me.LblDocumentDescriptionPrefix.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblDocumentDescriptionTitle
        '
        Me.LblDocumentDescriptionTitle.AutoSize = True
        Me.LblDocumentDescriptionTitle.Location = New System.Drawing.Point(6, 71)
        Me.LblDocumentDescriptionTitle.Name = "LblDocumentDescriptionTitle"
        Me.LblDocumentDescriptionTitle.Size = New System.Drawing.Size(55, 13)
        Me.LblDocumentDescriptionTitle.TabIndex = 109
        Me.LblDocumentDescriptionTitle.Text = "Descrição"
        Me.LblDocumentDescriptionTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'CmbDocumentSerie
        '
        Me.CmbDocumentSerie.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbDocumentSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbDocumentSerie.ForeColor = System.Drawing.Color.Black
        Me.CmbDocumentSerie.FormattingEnabled = True
        Me.CmbDocumentSerie.Location = New System.Drawing.Point(522, 25)
        Me.CmbDocumentSerie.Name = "CmbDocumentSerie"
        Me.CmbDocumentSerie.Size = New System.Drawing.Size(100, 21)
        Me.CmbDocumentSerie.TabIndex = 1
        '
        'TxtDocumentDescription
        '
        Me.TxtDocumentDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDocumentDescription.Location = New System.Drawing.Point(184, 85)
        Me.TxtDocumentDescription.Name = "TxtDocumentDescription"
        Me.TxtDocumentDescription.Size = New System.Drawing.Size(438, 20)
        Me.TxtDocumentDescription.TabIndex = 2
        '
        'LblDocumentSerieTitle
        '
        Me.LblDocumentSerieTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDocumentSerieTitle.AutoSize = True
        Me.LblDocumentSerieTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentSerieTitle.Location = New System.Drawing.Point(520, 13)
        Me.LblDocumentSerieTitle.Name = "LblDocumentSerieTitle"
        Me.LblDocumentSerieTitle.Size = New System.Drawing.Size(26, 12)
        Me.LblDocumentSerieTitle.TabIndex = 98
        Me.LblDocumentSerieTitle.Text = "Série"
        Me.LblDocumentSerieTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblDocumentCode
        '
        Me.LblDocumentCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocumentCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentCode.Location = New System.Drawing.Point(6, 26)
        Me.LblDocumentCode.Name = "LblDocumentCode"
        Me.LblDocumentCode.Size = New System.Drawing.Size(113, 20)
        Me.LblDocumentCode.TabIndex = 4
        Me.LblDocumentCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrpProcess
        '
        Me.GrpProcess.BackColor = System.Drawing.Color.Gainsboro
        Me.TblDPDownPaymentInvoice.SetColumnSpan(Me.GrpProcess, 2)
        Me.GrpProcess.Controls.Add(Me.LblProcessTotalTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxAmountTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessAmountTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxExemption)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxPercentage)
        Me.GrpProcess.Controls.Add(Me.LblProcessSeller)
        Me.GrpProcess.Controls.Add(Me.LblProcessName)
        Me.GrpProcess.Controls.Add(Me.GrpCustomer)
        Me.GrpProcess.Controls.Add(Me.LblProcessIsActive)
        Me.GrpProcess.Controls.Add(Me.LblProcessStatus)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceNCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceACount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceTotal)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceTaxAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentInvoiceAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessEndDateTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessBeginDateTitle)
        Me.GrpProcess.Controls.Add(Me.LbProcessDateSeparator)
        Me.GrpProcess.Controls.Add(Me.LblProcessBeginDate)
        Me.GrpProcess.Controls.Add(Me.LblProcessEndDate)
        Me.GrpProcess.Controls.Add(Me.LblProcessTaxPercentageTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessConstructionTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessSellerTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessCurrencyTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessCurrency)
        Me.GrpProcess.Controls.Add(Me.LblProcessConstruction)
        Me.GrpProcess.Controls.Add(Me.LblProcessCode)
        Me.GrpProcess.Controls.Add(Me.LblProcessSeparator)
        Me.GrpProcess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpProcess.Location = New System.Drawing.Point(35, 3)
        Me.GrpProcess.Name = "GrpProcess"
        Me.GrpProcess.Size = New System.Drawing.Size(970, 179)
        Me.GrpProcess.TabIndex = 11
        Me.GrpProcess.TabStop = False
        Me.GrpProcess.Text = "Processo"
        '
        'LblProcessTotalTitle
        '
        Me.LblProcessTotalTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTotalTitle.AutoSize = True
        Me.LblProcessTotalTitle.Location = New System.Drawing.Point(934, 126)
        Me.LblProcessTotalTitle.Name = "LblProcessTotalTitle"
        Me.LblProcessTotalTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblProcessTotalTitle.TabIndex = 77
        Me.LblProcessTotalTitle.Text = "Total"
        Me.LblProcessTotalTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessTaxAmountTitle
        '
        Me.LblProcessTaxAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxAmountTitle.AutoSize = True
        Me.LblProcessTaxAmountTitle.Location = New System.Drawing.Point(860, 126)
        Me.LblProcessTaxAmountTitle.Name = "LblProcessTaxAmountTitle"
        Me.LblProcessTaxAmountTitle.Size = New System.Drawing.Size(24, 13)
        Me.LblProcessTaxAmountTitle.TabIndex = 79
        Me.LblProcessTaxAmountTitle.Text = "IVA"
        Me.LblProcessTaxAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessAmountTitle
        '
        Me.LblProcessAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessAmountTitle.AutoSize = True
        Me.LblProcessAmountTitle.Location = New System.Drawing.Point(757, 126)
        Me.LblProcessAmountTitle.Name = "LblProcessAmountTitle"
        Me.LblProcessAmountTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblProcessAmountTitle.TabIndex = 80
        Me.LblProcessAmountTitle.Text = "Valor"
        Me.LblProcessAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessTaxExemption
        '
        Me.LblProcessTaxExemption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxExemption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessTaxExemption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessTaxExemption.Location = New System.Drawing.Point(643, 58)
        Me.LblProcessTaxExemption.Name = "LblProcessTaxExemption"
        Me.LblProcessTaxExemption.Size = New System.Drawing.Size(321, 20)
        Me.LblProcessTaxExemption.TabIndex = 99
        Me.LblProcessTaxExemption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessTaxPercentage
        '
        Me.LblProcessTaxPercentage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxPercentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessTaxPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessTaxPercentage.Location = New System.Drawing.Point(643, 29)
        Me.LblProcessTaxPercentage.Name = "LblProcessTaxPercentage"
        Me.LblProcessTaxPercentage.Size = New System.Drawing.Size(131, 20)
        Me.LblProcessTaxPercentage.TabIndex = 98
        Me.LblProcessTaxPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessSeller
        '
        Me.LblProcessSeller.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessSeller.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessSeller.Location = New System.Drawing.Point(6, 152)
        Me.LblProcessSeller.Name = "LblProcessSeller"
        Me.LblProcessSeller.Size = New System.Drawing.Size(228, 20)
        Me.LblProcessSeller.TabIndex = 97
        Me.LblProcessSeller.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessName
        '
        Me.LblProcessName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessName.Location = New System.Drawing.Point(112, 16)
        Me.LblProcessName.Name = "LblProcessName"
        Me.LblProcessName.Size = New System.Drawing.Size(441, 20)
        Me.LblProcessName.TabIndex = 96
        Me.LblProcessName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrpCustomer
        '
        Me.GrpCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpCustomer.Controls.Add(Me.LblCustomerAddress)
        Me.GrpCustomer.Controls.Add(Me.LblCustomer)
        Me.GrpCustomer.Location = New System.Drawing.Point(6, 42)
        Me.GrpCustomer.Name = "GrpCustomer"
        Me.GrpCustomer.Size = New System.Drawing.Size(613, 94)
        Me.GrpCustomer.TabIndex = 94
        Me.GrpCustomer.TabStop = False
        Me.GrpCustomer.Text = "Entidade"
        '
        'LblCustomerAddress
        '
        Me.LblCustomerAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomerAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomerAddress.ForeColor = System.Drawing.Color.DimGray
        Me.LblCustomerAddress.Location = New System.Drawing.Point(9, 36)
        Me.LblCustomerAddress.Name = "LblCustomerAddress"
        Me.LblCustomerAddress.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.LblCustomerAddress.Size = New System.Drawing.Size(598, 55)
        Me.LblCustomerAddress.TabIndex = 8
        '
        'LblCustomer
        '
        Me.LblCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCustomer.Location = New System.Drawing.Point(6, 16)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(601, 20)
        Me.LblCustomer.TabIndex = 6
        Me.LblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessIsActive
        '
        Me.LblProcessIsActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessIsActive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessIsActive.ForeColor = System.Drawing.Color.Silver
        Me.LblProcessIsActive.Location = New System.Drawing.Point(583, 16)
        Me.LblProcessIsActive.Name = "LblProcessIsActive"
        Me.LblProcessIsActive.Size = New System.Drawing.Size(15, 20)
        Me.LblProcessIsActive.TabIndex = 93
        Me.LblProcessIsActive.Text = "T"
        Me.LblProcessIsActive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessStatus
        '
        Me.LblProcessStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessStatus.ForeColor = System.Drawing.Color.Silver
        Me.LblProcessStatus.Location = New System.Drawing.Point(604, 16)
        Me.LblProcessStatus.Name = "LblProcessStatus"
        Me.LblProcessStatus.Size = New System.Drawing.Size(15, 20)
        Me.LblProcessStatus.TabIndex = 92
        Me.LblProcessStatus.Text = "A"
        Me.LblProcessStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceCount
        '
        Me.LblProcessDownPaymentInvoiceCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceCount.ForeColor = System.Drawing.Color.Navy
        Me.LblProcessDownPaymentInvoiceCount.Location = New System.Drawing.Point(671, 152)
        Me.LblProcessDownPaymentInvoiceCount.Name = "LblProcessDownPaymentInvoiceCount"
        Me.LblProcessDownPaymentInvoiceCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentInvoiceCount.TabIndex = 89
        Me.LblProcessDownPaymentInvoiceCount.Text = "0"
        Me.LblProcessDownPaymentInvoiceCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceNCount
        '
        Me.LblProcessDownPaymentInvoiceNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceNCount.ForeColor = System.Drawing.Color.Green
        Me.LblProcessDownPaymentInvoiceNCount.Location = New System.Drawing.Point(684, 152)
        Me.LblProcessDownPaymentInvoiceNCount.Name = "LblProcessDownPaymentInvoiceNCount"
        Me.LblProcessDownPaymentInvoiceNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentInvoiceNCount.TabIndex = 88
        Me.LblProcessDownPaymentInvoiceNCount.Text = "0"
        Me.LblProcessDownPaymentInvoiceNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceACount
        '
        Me.LblProcessDownPaymentInvoiceACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessDownPaymentInvoiceACount.Location = New System.Drawing.Point(697, 152)
        Me.LblProcessDownPaymentInvoiceACount.Name = "LblProcessDownPaymentInvoiceACount"
        Me.LblProcessDownPaymentInvoiceACount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentInvoiceACount.TabIndex = 87
        Me.LblProcessDownPaymentInvoiceACount.Text = "0"
        Me.LblProcessDownPaymentInvoiceACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceTitle
        '
        Me.LblProcessDownPaymentInvoiceTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceTitle.AutoSize = True
        Me.LblProcessDownPaymentInvoiceTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceTitle.Location = New System.Drawing.Point(640, 155)
        Me.LblProcessDownPaymentInvoiceTitle.Name = "LblProcessDownPaymentInvoiceTitle"
        Me.LblProcessDownPaymentInvoiceTitle.Size = New System.Drawing.Size(27, 13)
        Me.LblProcessDownPaymentInvoiceTitle.TabIndex = 86
        Me.LblProcessDownPaymentInvoiceTitle.Text = "FTA"
        Me.LblProcessDownPaymentInvoiceTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceTotal
        '
        Me.LblProcessDownPaymentInvoiceTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblProcessDownPaymentInvoiceTotal.Location = New System.Drawing.Point(890, 152)
        Me.LblProcessDownPaymentInvoiceTotal.Name = "LblProcessDownPaymentInvoiceTotal"
        Me.LblProcessDownPaymentInvoiceTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentInvoiceTotal.TabIndex = 85
        Me.LblProcessDownPaymentInvoiceTotal.Text = "0.000"
        Me.LblProcessDownPaymentInvoiceTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessDownPaymentInvoiceTaxAmount
        '
        Me.LblProcessDownPaymentInvoiceTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceTaxAmount.ForeColor = System.Drawing.Color.Gray
        Me.LblProcessDownPaymentInvoiceTaxAmount.Location = New System.Drawing.Point(809, 152)
        Me.LblProcessDownPaymentInvoiceTaxAmount.Name = "LblProcessDownPaymentInvoiceTaxAmount"
        Me.LblProcessDownPaymentInvoiceTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentInvoiceTaxAmount.TabIndex = 84
        Me.LblProcessDownPaymentInvoiceTaxAmount.Text = "0.000"
        Me.LblProcessDownPaymentInvoiceTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessDownPaymentInvoiceAmount
        '
        Me.LblProcessDownPaymentInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblProcessDownPaymentInvoiceAmount.Location = New System.Drawing.Point(713, 152)
        Me.LblProcessDownPaymentInvoiceAmount.Name = "LblProcessDownPaymentInvoiceAmount"
        Me.LblProcessDownPaymentInvoiceAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentInvoiceAmount.TabIndex = 83
        Me.LblProcessDownPaymentInvoiceAmount.Text = "0.000"
        Me.LblProcessDownPaymentInvoiceAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessEndDateTitle
        '
        Me.LblProcessEndDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessEndDateTitle.AutoSize = True
        Me.LblProcessEndDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessEndDateTitle.Location = New System.Drawing.Point(941, 16)
        Me.LblProcessEndDateTitle.Name = "LblProcessEndDateTitle"
        Me.LblProcessEndDateTitle.Size = New System.Drawing.Size(23, 13)
        Me.LblProcessEndDateTitle.TabIndex = 73
        Me.LblProcessEndDateTitle.Text = "Fim"
        Me.LblProcessEndDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessBeginDateTitle
        '
        Me.LblProcessBeginDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessBeginDateTitle.AutoSize = True
        Me.LblProcessBeginDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessBeginDateTitle.Location = New System.Drawing.Point(819, 16)
        Me.LblProcessBeginDateTitle.Name = "LblProcessBeginDateTitle"
        Me.LblProcessBeginDateTitle.Size = New System.Drawing.Size(34, 13)
        Me.LblProcessBeginDateTitle.TabIndex = 72
        Me.LblProcessBeginDateTitle.Text = "Início"
        Me.LblProcessBeginDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LbProcessDateSeparator
        '
        Me.LbProcessDateSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbProcessDateSeparator.Location = New System.Drawing.Point(885, 29)
        Me.LbProcessDateSeparator.Name = "LbProcessDateSeparator"
        Me.LbProcessDateSeparator.Size = New System.Drawing.Size(10, 20)
        Me.LbProcessDateSeparator.TabIndex = 71
        Me.LbProcessDateSeparator.Text = "-"
        '
        'LblProcessBeginDate
        '
        Me.LblProcessBeginDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessBeginDate.ForeColor = System.Drawing.Color.Green
        Me.LblProcessBeginDate.Location = New System.Drawing.Point(816, 29)
        Me.LblProcessBeginDate.Name = "LblProcessBeginDate"
        Me.LblProcessBeginDate.Size = New System.Drawing.Size(63, 20)
        Me.LblProcessBeginDate.TabIndex = 70
        Me.LblProcessBeginDate.Text = "____-__-__"
        Me.LblProcessBeginDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessEndDate
        '
        Me.LblProcessEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessEndDate.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessEndDate.Location = New System.Drawing.Point(901, 29)
        Me.LblProcessEndDate.Name = "LblProcessEndDate"
        Me.LblProcessEndDate.Size = New System.Drawing.Size(63, 20)
        Me.LblProcessEndDate.TabIndex = 69
        Me.LblProcessEndDate.Text = "____-__-__"
        Me.LblProcessEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessTaxPercentageTitle
        '
        Me.LblProcessTaxPercentageTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxPercentageTitle.AutoSize = True
        Me.LblProcessTaxPercentageTitle.Location = New System.Drawing.Point(739, 16)
        Me.LblProcessTaxPercentageTitle.Name = "LblProcessTaxPercentageTitle"
        Me.LblProcessTaxPercentageTitle.Size = New System.Drawing.Size(35, 13)
        Me.LblProcessTaxPercentageTitle.TabIndex = 74
        Me.LblProcessTaxPercentageTitle.Text = "% IVA"
        Me.LblProcessTaxPercentageTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessConstructionTitle
        '
        Me.LblProcessConstructionTitle.AutoSize = True
        Me.LblProcessConstructionTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessConstructionTitle.Location = New System.Drawing.Point(240, 140)
        Me.LblProcessConstructionTitle.Name = "LblProcessConstructionTitle"
        Me.LblProcessConstructionTitle.Size = New System.Drawing.Size(25, 12)
        Me.LblProcessConstructionTitle.TabIndex = 68
        Me.LblProcessConstructionTitle.Text = "Obra"
        Me.LblProcessConstructionTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessSellerTitle
        '
        Me.LblProcessSellerTitle.AutoSize = True
        Me.LblProcessSellerTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessSellerTitle.Location = New System.Drawing.Point(4, 138)
        Me.LblProcessSellerTitle.Name = "LblProcessSellerTitle"
        Me.LblProcessSellerTitle.Size = New System.Drawing.Size(45, 12)
        Me.LblProcessSellerTitle.TabIndex = 66
        Me.LblProcessSellerTitle.Text = "Vendedor"
        Me.LblProcessSellerTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessCurrencyTitle
        '
        Me.LblProcessCurrencyTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCurrencyTitle.AutoSize = True
        Me.LblProcessCurrencyTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCurrencyTitle.Location = New System.Drawing.Point(585, 140)
        Me.LblProcessCurrencyTitle.Name = "LblProcessCurrencyTitle"
        Me.LblProcessCurrencyTitle.Size = New System.Drawing.Size(34, 12)
        Me.LblProcessCurrencyTitle.TabIndex = 64
        Me.LblProcessCurrencyTitle.Text = "Moeda"
        Me.LblProcessCurrencyTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessCurrency
        '
        Me.LblProcessCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCurrency.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCurrency.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.LblProcessCurrency.Location = New System.Drawing.Point(559, 152)
        Me.LblProcessCurrency.Name = "LblProcessCurrency"
        Me.LblProcessCurrency.Size = New System.Drawing.Size(60, 20)
        Me.LblProcessCurrency.TabIndex = 63
        Me.LblProcessCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessConstruction
        '
        Me.LblProcessConstruction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessConstruction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessConstruction.Location = New System.Drawing.Point(240, 152)
        Me.LblProcessConstruction.Name = "LblProcessConstruction"
        Me.LblProcessConstruction.Size = New System.Drawing.Size(313, 20)
        Me.LblProcessConstruction.TabIndex = 67
        Me.LblProcessConstruction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessCode
        '
        Me.LblProcessCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCode.Location = New System.Drawing.Point(6, 16)
        Me.LblProcessCode.Name = "LblProcessCode"
        Me.LblProcessCode.Size = New System.Drawing.Size(100, 20)
        Me.LblProcessCode.TabIndex = 3
        Me.LblProcessCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessSeparator
        '
        Me.LblProcessSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessSeparator.ForeColor = System.Drawing.Color.DimGray
        Me.LblProcessSeparator.Location = New System.Drawing.Point(641, 130)
        Me.LblProcessSeparator.Name = "LblProcessSeparator"
        Me.LblProcessSeparator.Size = New System.Drawing.Size(333, 20)
        Me.LblProcessSeparator.TabIndex = 90
        Me.LblProcessSeparator.Text = "_____________________________________________________"
        Me.LblProcessSeparator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'miniToolStrip
        '
        Me.miniToolStrip.AccessibleName = "Nova seleção de item"
        Me.miniToolStrip.AccessibleRole = System.Windows.Forms.AccessibleRole.ButtonDropDown
        Me.miniToolStrip.AutoSize = False
        Me.miniToolStrip.CanOverflow = False
        Me.miniToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.miniToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.miniToolStrip.Location = New System.Drawing.Point(-1, 101)
        Me.miniToolStrip.Name = "miniToolStrip"
        Me.miniToolStrip.Size = New System.Drawing.Size(24, 636)
        Me.miniToolStrip.TabIndex = 4
        '
        'BtnSave
        '
        Me.BtnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnSave.Image = My.Resources.Resources.apply_16
        Me.BtnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(27, 20)
        Me.BtnSave.Text = "Gravar"
        Me.BtnSave.Visible = False
        '
        'BtnDelete
        '
        Me.BtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnDelete.Image = My.Resources.Resources.delete_16
        Me.BtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(27, 20)
        Me.BtnDelete.Text = "Anular"
        Me.BtnDelete.Visible = False
        '
        'BtnCancel
        '
        Me.BtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCancel.Image = My.Resources.Resources.cancel_16
        Me.BtnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(21, 20)
        Me.BtnCancel.Text = "Saír"
        '
        'StaMain
        '
        Me.TblDPDownPaymentInvoice.SetColumnSpan(Me.StaMain, 2)
        Me.StaMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblMainCreated, Me.LblMainCreatedAt, Me.LblMainCreatedSeparator, Me.LblMainCreatedBy, Me.LblMainSeparator1, Me.LblMainUpdated, Me.LblMainUpdatedAt, Me.LblMainUpdatedSeparator, Me.LblMainUpdatedBy, Me.LblMainSeparator2, Me.LblMainDeleted, Me.LblMainDeletedAt, Me.LblMainDeletedSeparator, Me.LblMainDeletedBy})
        Me.StaMain.Location = New System.Drawing.Point(32, 384)
        Me.StaMain.Name = "StaMain"
        Me.StaMain.Size = New System.Drawing.Size(976, 22)
        Me.StaMain.TabIndex = 10
        Me.StaMain.Text = "StatusStrip1"
        '
        'LblMainCreated
        '
        Me.LblMainCreated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainCreated.Name = "LblMainCreated"
        Me.LblMainCreated.Size = New System.Drawing.Size(45, 17)
        Me.LblMainCreated.Text = "Criado:"
        Me.LblMainCreated.Visible = False
        '
        'LblMainCreatedAt
        '
        Me.LblMainCreatedAt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainCreatedAt.Name = "LblMainCreatedAt"
        Me.LblMainCreatedAt.Size = New System.Drawing.Size(96, 17)
        Me.LblMainCreatedAt.Text = "____-__-__ __:__:__"
        Me.LblMainCreatedAt.Visible = False
        '
        'LblMainCreatedSeparator
        '
        Me.LblMainCreatedSeparator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainCreatedSeparator.Name = "LblMainCreatedSeparator"
        Me.LblMainCreatedSeparator.Size = New System.Drawing.Size(18, 17)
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
        Me.LblMainUpdated.Size = New System.Drawing.Size(55, 17)
        Me.LblMainUpdated.Text = "Alterado:"
        Me.LblMainUpdated.Visible = False
        '
        'LblMainUpdatedAt
        '
        Me.LblMainUpdatedAt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainUpdatedAt.Name = "LblMainUpdatedAt"
        Me.LblMainUpdatedAt.Size = New System.Drawing.Size(96, 17)
        Me.LblMainUpdatedAt.Text = "____-__-__ __:__:__"
        Me.LblMainUpdatedAt.Visible = False
        '
        'LblMainUpdatedSeparator
        '
        Me.LblMainUpdatedSeparator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainUpdatedSeparator.Name = "LblMainUpdatedSeparator"
        Me.LblMainUpdatedSeparator.Size = New System.Drawing.Size(18, 17)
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
        Me.LblMainDeleted.Size = New System.Drawing.Size(63, 17)
        Me.LblMainDeleted.Text = "Eliminado:"
        Me.LblMainDeleted.Visible = False
        '
        'LblMainDeletedAt
        '
        Me.LblMainDeletedAt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainDeletedAt.Name = "LblMainDeletedAt"
        Me.LblMainDeletedAt.Size = New System.Drawing.Size(96, 17)
        Me.LblMainDeletedAt.Text = "____-__-__ __:__:__"
        Me.LblMainDeletedAt.Visible = False
        '
        'LblMainDeletedSeparator
        '
        Me.LblMainDeletedSeparator.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblMainDeletedSeparator.Name = "LblMainDeletedSeparator"
        Me.LblMainDeletedSeparator.Size = New System.Drawing.Size(18, 17)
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
        'TblDPDownPaymentInvoice
        '
        Me.TblDPDownPaymentInvoice.ColumnCount = 3
        Me.TblDPDownPaymentInvoice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TblDPDownPaymentInvoice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TblDPDownPaymentInvoice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TblDPDownPaymentInvoice.Controls.Add(Me.StaMain, 0, 3)
        Me.TblDPDownPaymentInvoice.Controls.Add(Me.TlbMain, 0, 0)
        Me.TblDPDownPaymentInvoice.Controls.Add(Me.GrpProcess, 1, 0)
        Me.TblDPDownPaymentInvoice.Controls.Add(Me.GrpDocument, 1, 1)
        Me.TblDPDownPaymentInvoice.Controls.Add(Me.GrpValues, 2, 1)
        Me.TblDPDownPaymentInvoice.Controls.Add(Me.GrpComments, 1, 2)
        Me.TblDPDownPaymentInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TblDPDownPaymentInvoice.Location = New System.Drawing.Point(0, 0)
        Me.TblDPDownPaymentInvoice.Name = "TblDPDownPaymentInvoice"
        Me.TblDPDownPaymentInvoice.RowCount = 4
        Me.TblDPDownPaymentInvoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 185.0!))
        Me.TblDPDownPaymentInvoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TblDPDownPaymentInvoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TblDPDownPaymentInvoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TblDPDownPaymentInvoice.Size = New System.Drawing.Size(1008, 406)
        Me.TblDPDownPaymentInvoice.TabIndex = 0
        '
        'TlbMain
        '
        Me.TlbMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnSave, Me.BtnIssue, Me.BtnDelete, Me.BtnPrint, Me.BtnCancel})
        Me.TlbMain.Location = New System.Drawing.Point(0, 0)
        Me.TlbMain.Name = "TlbMain"
        Me.TblDPDownPaymentInvoice.SetRowSpan(Me.TlbMain, 4)
        Me.TlbMain.Size = New System.Drawing.Size(24, 406)
        Me.TlbMain.TabIndex = 4
        Me.TlbMain.Text = "ToolStrip2"
        '
        'BtnIssue
        '
        Me.BtnIssue.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnIssue.Image = My.Resources.Resources.verde
        Me.BtnIssue.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnIssue.Name = "BtnIssue"
        Me.BtnIssue.Size = New System.Drawing.Size(27, 20)
        Me.BtnIssue.Text = "Emitir"
        Me.BtnIssue.Visible = False
        '
        'BtnPrint
        '
        Me.BtnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnPrintLogo1, Me.BtnPrintLogo0})
        Me.BtnPrint.Image = My.Resources.Resources.printer11
        Me.BtnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(27, 20)
        Me.BtnPrint.Text = "Imprimir"
        Me.BtnPrint.Visible = False
        '
        'BtnPrintLogo1
        '
        Me.BtnPrintLogo1.Name = "BtnPrintLogo1"
        Me.BtnPrintLogo1.Size = New System.Drawing.Size(151, 22)
        Me.BtnPrintLogo1.Text = "Com Logotipo"
        '
        'BtnPrintLogo0
        '
        Me.BtnPrintLogo0.Name = "BtnPrintLogo0"
        Me.BtnPrintLogo0.Size = New System.Drawing.Size(151, 22)
        Me.BtnPrintLogo0.Text = "Sem Logotipo"
        '
        'GrpComments
        '
        Me.TblDPDownPaymentInvoice.SetColumnSpan(Me.GrpComments, 2)
        Me.GrpComments.Controls.Add(Me.TxtComments)
        Me.GrpComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpComments.Location = New System.Drawing.Point(35, 308)
        Me.GrpComments.Name = "GrpComments"
        Me.GrpComments.Size = New System.Drawing.Size(970, 69)
        Me.GrpComments.TabIndex = 5
        Me.GrpComments.TabStop = False
        Me.GrpComments.Text = "Observações"
        '
        'TxtComments
        '
        Me.TxtComments.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtComments.ForeColor = System.Drawing.Color.Gray
        Me.TxtComments.Location = New System.Drawing.Point(3, 16)
        Me.TxtComments.Multiline = True
        Me.TxtComments.Name = "TxtComments"
        Me.TxtComments.Size = New System.Drawing.Size(964, 50)
        Me.TxtComments.TabIndex = 6
        '
        'FrmDPDownPaymentInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 406)
        Me.Controls.Add(Me.TblDPDownPaymentInvoice)
        Me.Name = "FrmDPDownPaymentInvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adiantamentos .: Fatura de Adiantamento"
        Me.GrpValues.ResumeLayout(False)
        Me.GrpValues.PerformLayout()
        CType(Me.NumValuesAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDocument.ResumeLayout(False)
        Me.GrpDocument.PerformLayout()
        Me.GrpProcess.ResumeLayout(False)
        Me.GrpProcess.PerformLayout()
        Me.GrpCustomer.ResumeLayout(False)
        Me.StaMain.ResumeLayout(False)
        Me.StaMain.PerformLayout()
        Me.TblDPDownPaymentInvoice.ResumeLayout(False)
        Me.TblDPDownPaymentInvoice.PerformLayout()
        Me.TlbMain.ResumeLayout(False)
        Me.TlbMain.PerformLayout()
        Me.GrpComments.ResumeLayout(False)
        Me.GrpComments.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
