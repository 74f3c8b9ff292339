<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDPInvoice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TblDPDownPaymentCreditNote = New System.Windows.Forms.TableLayoutPanel()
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
        Me.TlbMain = New System.Windows.Forms.ToolStrip()
        Me.BtnCancel = New System.Windows.Forms.ToolStripButton()
        Me.GrpProcess = New System.Windows.Forms.GroupBox()
        Me.LblProcessDownPaymentCreditNoteCount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteNCount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteACount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteTitle = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteTotal = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteTaxAmount = New System.Windows.Forms.Label()
        Me.LblProcessDownPaymentCreditNoteAmount = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceCount = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceNCount = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceACount = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceTitle = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceTotal = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceTaxAmount = New System.Windows.Forms.Label()
        Me.LblProcessInvoiceAmount = New System.Windows.Forms.Label()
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
        Me.GrpDocument = New System.Windows.Forms.GroupBox()
        Me.TxtComments = New System.Windows.Forms.Label()
        Me.LblDocumentSerie = New System.Windows.Forms.Label()
        Me.LblDocumentCommentsTitle = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblDocumentCode = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblStatusAborted = New System.Windows.Forms.Label()
        Me.LblValuesAmount = New System.Windows.Forms.Label()
        Me.LblValuesSeparator = New System.Windows.Forms.Label()
        Me.LblValuesAmountTitle = New System.Windows.Forms.Label()
        Me.LblValuesTaxAmountTitle = New System.Windows.Forms.Label()
        Me.LblValuesTaxAmount = New System.Windows.Forms.Label()
        Me.LblValuesTotalTitle = New System.Windows.Forms.Label()
        Me.LblValuesTotal = New System.Windows.Forms.Label()
        Me.LblValuesIssueDateTitle = New System.Windows.Forms.Label()
        Me.LblValuesIssueDate = New System.Windows.Forms.Label()
        Me.GrpDocumentBody = New System.Windows.Forms.GroupBox()
        Me.DgvDocumentLines = New System.Windows.Forms.DataGridView()
        Me.DataGridViewLabelXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcBodyProductCode = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcBodyDescription = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcBodyArea = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcBodyQuantity = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcBodyVAT = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcBodyUnitPrice = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DgcBodyTotal = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.TblDPDownPaymentCreditNote.SuspendLayout()
        Me.StaMain.SuspendLayout()
        Me.TlbMain.SuspendLayout()
        Me.GrpProcess.SuspendLayout()
        Me.GrpCustomer.SuspendLayout()
        Me.GrpDocument.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GrpDocumentBody.SuspendLayout()
        CType(Me.DgvDocumentLines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TblDPDownPaymentCreditNote
        '
        Me.TblDPDownPaymentCreditNote.ColumnCount = 3
        Me.TblDPDownPaymentCreditNote.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TblDPDownPaymentCreditNote.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.TblDPDownPaymentCreditNote.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.StaMain, 0, 3)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.TlbMain, 0, 0)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GrpProcess, 1, 0)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GrpDocument, 1, 1)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GroupBox2, 2, 1)
        Me.TblDPDownPaymentCreditNote.Controls.Add(Me.GrpDocumentBody, 1, 2)
        Me.TblDPDownPaymentCreditNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TblDPDownPaymentCreditNote.Location = New System.Drawing.Point(0, 0)
        Me.TblDPDownPaymentCreditNote.Name = "TblDPDownPaymentCreditNote"
        Me.TblDPDownPaymentCreditNote.RowCount = 4
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TblDPDownPaymentCreditNote.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TblDPDownPaymentCreditNote.Size = New System.Drawing.Size(1008, 601)
        Me.TblDPDownPaymentCreditNote.TabIndex = 1
        '
        'StaMain
        '
        Me.TblDPDownPaymentCreditNote.SetColumnSpan(Me.StaMain, 2)
        Me.StaMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblMainCreated, Me.LblMainCreatedAt, Me.LblMainCreatedSeparator, Me.LblMainCreatedBy, Me.LblMainSeparator1, Me.LblMainUpdated, Me.LblMainUpdatedAt, Me.LblMainUpdatedSeparator, Me.LblMainUpdatedBy, Me.LblMainSeparator2, Me.LblMainDeleted, Me.LblMainDeletedAt, Me.LblMainDeletedSeparator, Me.LblMainDeletedBy})
        Me.StaMain.Location = New System.Drawing.Point(32, 579)
        Me.StaMain.Name = "StaMain"
        Me.StaMain.Size = New System.Drawing.Size(976, 22)
        Me.StaMain.TabIndex = 11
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
        'TlbMain
        '
        Me.TlbMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BtnCancel})
        Me.TlbMain.Location = New System.Drawing.Point(0, 0)
        Me.TlbMain.Name = "TlbMain"
        Me.TblDPDownPaymentCreditNote.SetRowSpan(Me.TlbMain, 4)
        Me.TlbMain.Size = New System.Drawing.Size(24, 601)
        Me.TlbMain.TabIndex = 5
        Me.TlbMain.Text = "ToolStrip2"
        '
        'BtnCancel
        '
        Me.BtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BtnCancel.Image = My.Resources.Resources.cancel_16
        Me.BtnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(21, 20)
        Me.BtnCancel.Text = "ToolStripButton2"
        '
        'GrpProcess
        '
        Me.GrpProcess.BackColor = System.Drawing.Color.Gainsboro
        Me.TblDPDownPaymentCreditNote.SetColumnSpan(Me.GrpProcess, 2)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteNCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteACount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteTotal)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteTaxAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessDownPaymentCreditNoteAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceNCount)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceACount)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceTitle)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceTotal)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceTaxAmount)
        Me.GrpProcess.Controls.Add(Me.LblProcessInvoiceAmount)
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
        Me.GrpProcess.Size = New System.Drawing.Size(970, 174)
        Me.GrpProcess.TabIndex = 12
        Me.GrpProcess.TabStop = False
        Me.GrpProcess.Text = "Processo"
        '
        'LblProcessDownPaymentCreditNoteCount
        '
        Me.LblProcessDownPaymentCreditNoteCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentCreditNoteCount.ForeColor = System.Drawing.Color.Navy
        Me.LblProcessDownPaymentCreditNoteCount.Location = New System.Drawing.Point(668, 129)
        Me.LblProcessDownPaymentCreditNoteCount.Name = "LblProcessDownPaymentCreditNoteCount"
        Me.LblProcessDownPaymentCreditNoteCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentCreditNoteCount.TabIndex = 143
        Me.LblProcessDownPaymentCreditNoteCount.Text = "0"
        Me.LblProcessDownPaymentCreditNoteCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentCreditNoteNCount
        '
        Me.LblProcessDownPaymentCreditNoteNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentCreditNoteNCount.ForeColor = System.Drawing.Color.Green
        Me.LblProcessDownPaymentCreditNoteNCount.Location = New System.Drawing.Point(681, 129)
        Me.LblProcessDownPaymentCreditNoteNCount.Name = "LblProcessDownPaymentCreditNoteNCount"
        Me.LblProcessDownPaymentCreditNoteNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentCreditNoteNCount.TabIndex = 142
        Me.LblProcessDownPaymentCreditNoteNCount.Text = "0"
        Me.LblProcessDownPaymentCreditNoteNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentCreditNoteACount
        '
        Me.LblProcessDownPaymentCreditNoteACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentCreditNoteACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessDownPaymentCreditNoteACount.Location = New System.Drawing.Point(694, 129)
        Me.LblProcessDownPaymentCreditNoteACount.Name = "LblProcessDownPaymentCreditNoteACount"
        Me.LblProcessDownPaymentCreditNoteACount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentCreditNoteACount.TabIndex = 141
        Me.LblProcessDownPaymentCreditNoteACount.Text = "0"
        Me.LblProcessDownPaymentCreditNoteACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentCreditNoteTitle
        '
        Me.LblProcessDownPaymentCreditNoteTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteTitle.AutoSize = True
        Me.LblProcessDownPaymentCreditNoteTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentCreditNoteTitle.Location = New System.Drawing.Point(636, 132)
        Me.LblProcessDownPaymentCreditNoteTitle.Name = "LblProcessDownPaymentCreditNoteTitle"
        Me.LblProcessDownPaymentCreditNoteTitle.Size = New System.Drawing.Size(29, 13)
        Me.LblProcessDownPaymentCreditNoteTitle.TabIndex = 140
        Me.LblProcessDownPaymentCreditNoteTitle.Text = "NCA"
        Me.LblProcessDownPaymentCreditNoteTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentCreditNoteTotal
        '
        Me.LblProcessDownPaymentCreditNoteTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentCreditNoteTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblProcessDownPaymentCreditNoteTotal.Location = New System.Drawing.Point(887, 129)
        Me.LblProcessDownPaymentCreditNoteTotal.Name = "LblProcessDownPaymentCreditNoteTotal"
        Me.LblProcessDownPaymentCreditNoteTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentCreditNoteTotal.TabIndex = 139
        Me.LblProcessDownPaymentCreditNoteTotal.Text = "0.000"
        Me.LblProcessDownPaymentCreditNoteTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessDownPaymentCreditNoteTaxAmount
        '
        Me.LblProcessDownPaymentCreditNoteTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentCreditNoteTaxAmount.ForeColor = System.Drawing.Color.Gray
        Me.LblProcessDownPaymentCreditNoteTaxAmount.Location = New System.Drawing.Point(806, 129)
        Me.LblProcessDownPaymentCreditNoteTaxAmount.Name = "LblProcessDownPaymentCreditNoteTaxAmount"
        Me.LblProcessDownPaymentCreditNoteTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentCreditNoteTaxAmount.TabIndex = 138
        Me.LblProcessDownPaymentCreditNoteTaxAmount.Text = "0.000"
        Me.LblProcessDownPaymentCreditNoteTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessDownPaymentCreditNoteAmount
        '
        Me.LblProcessDownPaymentCreditNoteAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentCreditNoteAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentCreditNoteAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblProcessDownPaymentCreditNoteAmount.Location = New System.Drawing.Point(710, 129)
        Me.LblProcessDownPaymentCreditNoteAmount.Name = "LblProcessDownPaymentCreditNoteAmount"
        Me.LblProcessDownPaymentCreditNoteAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentCreditNoteAmount.TabIndex = 137
        Me.LblProcessDownPaymentCreditNoteAmount.Text = "0.000"
        Me.LblProcessDownPaymentCreditNoteAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessInvoiceCount
        '
        Me.LblProcessInvoiceCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceCount.ForeColor = System.Drawing.Color.Navy
        Me.LblProcessInvoiceCount.Location = New System.Drawing.Point(668, 152)
        Me.LblProcessInvoiceCount.Name = "LblProcessInvoiceCount"
        Me.LblProcessInvoiceCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessInvoiceCount.TabIndex = 136
        Me.LblProcessInvoiceCount.Text = "0"
        Me.LblProcessInvoiceCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessInvoiceNCount
        '
        Me.LblProcessInvoiceNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceNCount.ForeColor = System.Drawing.Color.Green
        Me.LblProcessInvoiceNCount.Location = New System.Drawing.Point(681, 152)
        Me.LblProcessInvoiceNCount.Name = "LblProcessInvoiceNCount"
        Me.LblProcessInvoiceNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessInvoiceNCount.TabIndex = 135
        Me.LblProcessInvoiceNCount.Text = "0"
        Me.LblProcessInvoiceNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessInvoiceACount
        '
        Me.LblProcessInvoiceACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessInvoiceACount.Location = New System.Drawing.Point(694, 152)
        Me.LblProcessInvoiceACount.Name = "LblProcessInvoiceACount"
        Me.LblProcessInvoiceACount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessInvoiceACount.TabIndex = 134
        Me.LblProcessInvoiceACount.Text = "0"
        Me.LblProcessInvoiceACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessInvoiceTitle
        '
        Me.LblProcessInvoiceTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceTitle.AutoSize = True
        Me.LblProcessInvoiceTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceTitle.Location = New System.Drawing.Point(640, 155)
        Me.LblProcessInvoiceTitle.Name = "LblProcessInvoiceTitle"
        Me.LblProcessInvoiceTitle.Size = New System.Drawing.Size(22, 13)
        Me.LblProcessInvoiceTitle.TabIndex = 133
        Me.LblProcessInvoiceTitle.Text = "FT"
        Me.LblProcessInvoiceTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessInvoiceTotal
        '
        Me.LblProcessInvoiceTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblProcessInvoiceTotal.Location = New System.Drawing.Point(887, 152)
        Me.LblProcessInvoiceTotal.Name = "LblProcessInvoiceTotal"
        Me.LblProcessInvoiceTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessInvoiceTotal.TabIndex = 132
        Me.LblProcessInvoiceTotal.Text = "0.000"
        Me.LblProcessInvoiceTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessInvoiceTaxAmount
        '
        Me.LblProcessInvoiceTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceTaxAmount.ForeColor = System.Drawing.Color.DimGray
        Me.LblProcessInvoiceTaxAmount.Location = New System.Drawing.Point(806, 152)
        Me.LblProcessInvoiceTaxAmount.Name = "LblProcessInvoiceTaxAmount"
        Me.LblProcessInvoiceTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessInvoiceTaxAmount.TabIndex = 131
        Me.LblProcessInvoiceTaxAmount.Text = "0.000"
        Me.LblProcessInvoiceTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessInvoiceAmount
        '
        Me.LblProcessInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessInvoiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessInvoiceAmount.ForeColor = System.Drawing.Color.Black
        Me.LblProcessInvoiceAmount.Location = New System.Drawing.Point(710, 152)
        Me.LblProcessInvoiceAmount.Name = "LblProcessInvoiceAmount"
        Me.LblProcessInvoiceAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessInvoiceAmount.TabIndex = 130
        Me.LblProcessInvoiceAmount.Text = "0.000"
        Me.LblProcessInvoiceAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessTotalTitle
        '
        Me.LblProcessTotalTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTotalTitle.AutoSize = True
        Me.LblProcessTotalTitle.Location = New System.Drawing.Point(931, 85)
        Me.LblProcessTotalTitle.Name = "LblProcessTotalTitle"
        Me.LblProcessTotalTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblProcessTotalTitle.TabIndex = 112
        Me.LblProcessTotalTitle.Text = "Total"
        Me.LblProcessTotalTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessTaxAmountTitle
        '
        Me.LblProcessTaxAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxAmountTitle.AutoSize = True
        Me.LblProcessTaxAmountTitle.Location = New System.Drawing.Point(857, 85)
        Me.LblProcessTaxAmountTitle.Name = "LblProcessTaxAmountTitle"
        Me.LblProcessTaxAmountTitle.Size = New System.Drawing.Size(24, 13)
        Me.LblProcessTaxAmountTitle.TabIndex = 113
        Me.LblProcessTaxAmountTitle.Text = "IVA"
        Me.LblProcessTaxAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessAmountTitle
        '
        Me.LblProcessAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessAmountTitle.AutoSize = True
        Me.LblProcessAmountTitle.Location = New System.Drawing.Point(754, 85)
        Me.LblProcessAmountTitle.Name = "LblProcessAmountTitle"
        Me.LblProcessAmountTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblProcessAmountTitle.TabIndex = 114
        Me.LblProcessAmountTitle.Text = "Valor"
        Me.LblProcessAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessTaxExemption
        '
        Me.LblProcessTaxExemption.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxExemption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessTaxExemption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessTaxExemption.Location = New System.Drawing.Point(640, 58)
        Me.LblProcessTaxExemption.Name = "LblProcessTaxExemption"
        Me.LblProcessTaxExemption.Size = New System.Drawing.Size(321, 20)
        Me.LblProcessTaxExemption.TabIndex = 129
        Me.LblProcessTaxExemption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessTaxPercentage
        '
        Me.LblProcessTaxPercentage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxPercentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessTaxPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessTaxPercentage.Location = New System.Drawing.Point(640, 29)
        Me.LblProcessTaxPercentage.Name = "LblProcessTaxPercentage"
        Me.LblProcessTaxPercentage.Size = New System.Drawing.Size(131, 20)
        Me.LblProcessTaxPercentage.TabIndex = 128
        Me.LblProcessTaxPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessSeller
        '
        Me.LblProcessSeller.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessSeller.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessSeller.Location = New System.Drawing.Point(3, 152)
        Me.LblProcessSeller.Name = "LblProcessSeller"
        Me.LblProcessSeller.Size = New System.Drawing.Size(228, 20)
        Me.LblProcessSeller.TabIndex = 127
        Me.LblProcessSeller.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessName
        '
        Me.LblProcessName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessName.Location = New System.Drawing.Point(109, 16)
        Me.LblProcessName.Name = "LblProcessName"
        Me.LblProcessName.Size = New System.Drawing.Size(441, 20)
        Me.LblProcessName.TabIndex = 126
        Me.LblProcessName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrpCustomer
        '
        Me.GrpCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpCustomer.Controls.Add(Me.LblCustomerAddress)
        Me.GrpCustomer.Controls.Add(Me.LblCustomer)
        Me.GrpCustomer.Location = New System.Drawing.Point(3, 42)
        Me.GrpCustomer.Name = "GrpCustomer"
        Me.GrpCustomer.Size = New System.Drawing.Size(613, 94)
        Me.GrpCustomer.TabIndex = 125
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
        Me.LblProcessIsActive.Location = New System.Drawing.Point(580, 16)
        Me.LblProcessIsActive.Name = "LblProcessIsActive"
        Me.LblProcessIsActive.Size = New System.Drawing.Size(15, 20)
        Me.LblProcessIsActive.TabIndex = 124
        Me.LblProcessIsActive.Text = "T"
        Me.LblProcessIsActive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessStatus
        '
        Me.LblProcessStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessStatus.ForeColor = System.Drawing.Color.Silver
        Me.LblProcessStatus.Location = New System.Drawing.Point(601, 16)
        Me.LblProcessStatus.Name = "LblProcessStatus"
        Me.LblProcessStatus.Size = New System.Drawing.Size(15, 20)
        Me.LblProcessStatus.TabIndex = 123
        Me.LblProcessStatus.Text = "A"
        Me.LblProcessStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceCount
        '
        Me.LblProcessDownPaymentInvoiceCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceCount.ForeColor = System.Drawing.Color.Navy
        Me.LblProcessDownPaymentInvoiceCount.Location = New System.Drawing.Point(668, 107)
        Me.LblProcessDownPaymentInvoiceCount.Name = "LblProcessDownPaymentInvoiceCount"
        Me.LblProcessDownPaymentInvoiceCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentInvoiceCount.TabIndex = 121
        Me.LblProcessDownPaymentInvoiceCount.Text = "0"
        Me.LblProcessDownPaymentInvoiceCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceNCount
        '
        Me.LblProcessDownPaymentInvoiceNCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceNCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceNCount.ForeColor = System.Drawing.Color.Green
        Me.LblProcessDownPaymentInvoiceNCount.Location = New System.Drawing.Point(681, 107)
        Me.LblProcessDownPaymentInvoiceNCount.Name = "LblProcessDownPaymentInvoiceNCount"
        Me.LblProcessDownPaymentInvoiceNCount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentInvoiceNCount.TabIndex = 120
        Me.LblProcessDownPaymentInvoiceNCount.Text = "0"
        Me.LblProcessDownPaymentInvoiceNCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceACount
        '
        Me.LblProcessDownPaymentInvoiceACount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceACount.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceACount.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessDownPaymentInvoiceACount.Location = New System.Drawing.Point(694, 107)
        Me.LblProcessDownPaymentInvoiceACount.Name = "LblProcessDownPaymentInvoiceACount"
        Me.LblProcessDownPaymentInvoiceACount.Size = New System.Drawing.Size(11, 20)
        Me.LblProcessDownPaymentInvoiceACount.TabIndex = 119
        Me.LblProcessDownPaymentInvoiceACount.Text = "0"
        Me.LblProcessDownPaymentInvoiceACount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceTitle
        '
        Me.LblProcessDownPaymentInvoiceTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceTitle.AutoSize = True
        Me.LblProcessDownPaymentInvoiceTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceTitle.Location = New System.Drawing.Point(637, 110)
        Me.LblProcessDownPaymentInvoiceTitle.Name = "LblProcessDownPaymentInvoiceTitle"
        Me.LblProcessDownPaymentInvoiceTitle.Size = New System.Drawing.Size(27, 13)
        Me.LblProcessDownPaymentInvoiceTitle.TabIndex = 118
        Me.LblProcessDownPaymentInvoiceTitle.Text = "FTA"
        Me.LblProcessDownPaymentInvoiceTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessDownPaymentInvoiceTotal
        '
        Me.LblProcessDownPaymentInvoiceTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LblProcessDownPaymentInvoiceTotal.Location = New System.Drawing.Point(887, 107)
        Me.LblProcessDownPaymentInvoiceTotal.Name = "LblProcessDownPaymentInvoiceTotal"
        Me.LblProcessDownPaymentInvoiceTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentInvoiceTotal.TabIndex = 117
        Me.LblProcessDownPaymentInvoiceTotal.Text = "0.000"
        Me.LblProcessDownPaymentInvoiceTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessDownPaymentInvoiceTaxAmount
        '
        Me.LblProcessDownPaymentInvoiceTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceTaxAmount.ForeColor = System.Drawing.Color.Gray
        Me.LblProcessDownPaymentInvoiceTaxAmount.Location = New System.Drawing.Point(806, 107)
        Me.LblProcessDownPaymentInvoiceTaxAmount.Name = "LblProcessDownPaymentInvoiceTaxAmount"
        Me.LblProcessDownPaymentInvoiceTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentInvoiceTaxAmount.TabIndex = 116
        Me.LblProcessDownPaymentInvoiceTaxAmount.Text = "0.000"
        Me.LblProcessDownPaymentInvoiceTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessDownPaymentInvoiceAmount
        '
        Me.LblProcessDownPaymentInvoiceAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessDownPaymentInvoiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessDownPaymentInvoiceAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblProcessDownPaymentInvoiceAmount.Location = New System.Drawing.Point(710, 107)
        Me.LblProcessDownPaymentInvoiceAmount.Name = "LblProcessDownPaymentInvoiceAmount"
        Me.LblProcessDownPaymentInvoiceAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblProcessDownPaymentInvoiceAmount.TabIndex = 115
        Me.LblProcessDownPaymentInvoiceAmount.Text = "0.000"
        Me.LblProcessDownPaymentInvoiceAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessEndDateTitle
        '
        Me.LblProcessEndDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessEndDateTitle.AutoSize = True
        Me.LblProcessEndDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessEndDateTitle.Location = New System.Drawing.Point(938, 16)
        Me.LblProcessEndDateTitle.Name = "LblProcessEndDateTitle"
        Me.LblProcessEndDateTitle.Size = New System.Drawing.Size(23, 13)
        Me.LblProcessEndDateTitle.TabIndex = 110
        Me.LblProcessEndDateTitle.Text = "Fim"
        Me.LblProcessEndDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessBeginDateTitle
        '
        Me.LblProcessBeginDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessBeginDateTitle.AutoSize = True
        Me.LblProcessBeginDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessBeginDateTitle.Location = New System.Drawing.Point(816, 16)
        Me.LblProcessBeginDateTitle.Name = "LblProcessBeginDateTitle"
        Me.LblProcessBeginDateTitle.Size = New System.Drawing.Size(34, 13)
        Me.LblProcessBeginDateTitle.TabIndex = 109
        Me.LblProcessBeginDateTitle.Text = "Início"
        Me.LblProcessBeginDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LbProcessDateSeparator
        '
        Me.LbProcessDateSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbProcessDateSeparator.Location = New System.Drawing.Point(882, 29)
        Me.LbProcessDateSeparator.Name = "LbProcessDateSeparator"
        Me.LbProcessDateSeparator.Size = New System.Drawing.Size(10, 20)
        Me.LbProcessDateSeparator.TabIndex = 108
        Me.LbProcessDateSeparator.Text = "-"
        '
        'LblProcessBeginDate
        '
        Me.LblProcessBeginDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessBeginDate.ForeColor = System.Drawing.Color.Green
        Me.LblProcessBeginDate.Location = New System.Drawing.Point(813, 29)
        Me.LblProcessBeginDate.Name = "LblProcessBeginDate"
        Me.LblProcessBeginDate.Size = New System.Drawing.Size(63, 20)
        Me.LblProcessBeginDate.TabIndex = 107
        Me.LblProcessBeginDate.Text = "____-__-__"
        Me.LblProcessBeginDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessEndDate
        '
        Me.LblProcessEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessEndDate.ForeColor = System.Drawing.Color.Maroon
        Me.LblProcessEndDate.Location = New System.Drawing.Point(898, 29)
        Me.LblProcessEndDate.Name = "LblProcessEndDate"
        Me.LblProcessEndDate.Size = New System.Drawing.Size(63, 20)
        Me.LblProcessEndDate.TabIndex = 106
        Me.LblProcessEndDate.Text = "____-__-__"
        Me.LblProcessEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessTaxPercentageTitle
        '
        Me.LblProcessTaxPercentageTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessTaxPercentageTitle.AutoSize = True
        Me.LblProcessTaxPercentageTitle.Location = New System.Drawing.Point(736, 16)
        Me.LblProcessTaxPercentageTitle.Name = "LblProcessTaxPercentageTitle"
        Me.LblProcessTaxPercentageTitle.Size = New System.Drawing.Size(35, 13)
        Me.LblProcessTaxPercentageTitle.TabIndex = 111
        Me.LblProcessTaxPercentageTitle.Text = "% IVA"
        Me.LblProcessTaxPercentageTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessConstructionTitle
        '
        Me.LblProcessConstructionTitle.AutoSize = True
        Me.LblProcessConstructionTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessConstructionTitle.Location = New System.Drawing.Point(237, 140)
        Me.LblProcessConstructionTitle.Name = "LblProcessConstructionTitle"
        Me.LblProcessConstructionTitle.Size = New System.Drawing.Size(25, 12)
        Me.LblProcessConstructionTitle.TabIndex = 105
        Me.LblProcessConstructionTitle.Text = "Obra"
        Me.LblProcessConstructionTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessSellerTitle
        '
        Me.LblProcessSellerTitle.AutoSize = True
        Me.LblProcessSellerTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessSellerTitle.Location = New System.Drawing.Point(1, 138)
        Me.LblProcessSellerTitle.Name = "LblProcessSellerTitle"
        Me.LblProcessSellerTitle.Size = New System.Drawing.Size(45, 12)
        Me.LblProcessSellerTitle.TabIndex = 103
        Me.LblProcessSellerTitle.Text = "Vendedor"
        Me.LblProcessSellerTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessCurrencyTitle
        '
        Me.LblProcessCurrencyTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCurrencyTitle.AutoSize = True
        Me.LblProcessCurrencyTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCurrencyTitle.Location = New System.Drawing.Point(582, 140)
        Me.LblProcessCurrencyTitle.Name = "LblProcessCurrencyTitle"
        Me.LblProcessCurrencyTitle.Size = New System.Drawing.Size(34, 12)
        Me.LblProcessCurrencyTitle.TabIndex = 102
        Me.LblProcessCurrencyTitle.Text = "Moeda"
        Me.LblProcessCurrencyTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblProcessCurrency
        '
        Me.LblProcessCurrency.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessCurrency.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCurrency.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.LblProcessCurrency.Location = New System.Drawing.Point(556, 152)
        Me.LblProcessCurrency.Name = "LblProcessCurrency"
        Me.LblProcessCurrency.Size = New System.Drawing.Size(60, 20)
        Me.LblProcessCurrency.TabIndex = 101
        Me.LblProcessCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblProcessConstruction
        '
        Me.LblProcessConstruction.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessConstruction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessConstruction.Location = New System.Drawing.Point(237, 152)
        Me.LblProcessConstruction.Name = "LblProcessConstruction"
        Me.LblProcessConstruction.Size = New System.Drawing.Size(313, 20)
        Me.LblProcessConstruction.TabIndex = 104
        Me.LblProcessConstruction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProcessCode
        '
        Me.LblProcessCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessCode.Location = New System.Drawing.Point(3, 16)
        Me.LblProcessCode.Name = "LblProcessCode"
        Me.LblProcessCode.Size = New System.Drawing.Size(100, 20)
        Me.LblProcessCode.TabIndex = 100
        Me.LblProcessCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessSeparator
        '
        Me.LblProcessSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProcessSeparator.ForeColor = System.Drawing.Color.DimGray
        Me.LblProcessSeparator.Location = New System.Drawing.Point(638, 89)
        Me.LblProcessSeparator.Name = "LblProcessSeparator"
        Me.LblProcessSeparator.Size = New System.Drawing.Size(333, 20)
        Me.LblProcessSeparator.TabIndex = 122
        Me.LblProcessSeparator.Text = "_____________________________________________________"
        Me.LblProcessSeparator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GrpDocument
        '
        Me.GrpDocument.Controls.Add(Me.TxtComments)
        Me.GrpDocument.Controls.Add(Me.LblDocumentSerie)
        Me.GrpDocument.Controls.Add(Me.LblDocumentCommentsTitle)
        Me.GrpDocument.Controls.Add(Me.Label4)
        Me.GrpDocument.Controls.Add(Me.LblDocumentCode)
        Me.GrpDocument.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDocument.Location = New System.Drawing.Point(35, 183)
        Me.GrpDocument.Name = "GrpDocument"
        Me.GrpDocument.Size = New System.Drawing.Size(628, 114)
        Me.GrpDocument.TabIndex = 14
        Me.GrpDocument.TabStop = False
        Me.GrpDocument.Text = "Fatura (Cabeçalho)"
        '
        'TxtComments
        '
        Me.TxtComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComments.Location = New System.Drawing.Point(6, 73)
        Me.TxtComments.Name = "TxtComments"
        Me.TxtComments.Size = New System.Drawing.Size(616, 38)
        Me.TxtComments.TabIndex = 143
        Me.TxtComments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDocumentSerie
        '
        Me.LblDocumentSerie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocumentSerie.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentSerie.Location = New System.Drawing.Point(522, 25)
        Me.LblDocumentSerie.Name = "LblDocumentSerie"
        Me.LblDocumentSerie.Size = New System.Drawing.Size(100, 20)
        Me.LblDocumentSerie.TabIndex = 142
        Me.LblDocumentSerie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDocumentCommentsTitle
        '
        Me.LblDocumentCommentsTitle.AutoSize = True
        Me.LblDocumentCommentsTitle.Location = New System.Drawing.Point(3, 55)
        Me.LblDocumentCommentsTitle.Name = "LblDocumentCommentsTitle"
        Me.LblDocumentCommentsTitle.Size = New System.Drawing.Size(70, 13)
        Me.LblDocumentCommentsTitle.TabIndex = 136
        Me.LblDocumentCommentsTitle.Text = "Observações"
        Me.LblDocumentCommentsTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(520, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 12)
        Me.Label4.TabIndex = 135
        Me.Label4.Text = "Série"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblDocumentCode
        '
        Me.LblDocumentCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDocumentCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDocumentCode.Location = New System.Drawing.Point(6, 26)
        Me.LblDocumentCode.Name = "LblDocumentCode"
        Me.LblDocumentCode.Size = New System.Drawing.Size(100, 20)
        Me.LblDocumentCode.TabIndex = 134
        Me.LblDocumentCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblStatusAborted)
        Me.GroupBox2.Controls.Add(Me.LblValuesAmount)
        Me.GroupBox2.Controls.Add(Me.LblValuesSeparator)
        Me.GroupBox2.Controls.Add(Me.LblValuesAmountTitle)
        Me.GroupBox2.Controls.Add(Me.LblValuesTaxAmountTitle)
        Me.GroupBox2.Controls.Add(Me.LblValuesTaxAmount)
        Me.GroupBox2.Controls.Add(Me.LblValuesTotalTitle)
        Me.GroupBox2.Controls.Add(Me.LblValuesTotal)
        Me.GroupBox2.Controls.Add(Me.LblValuesIssueDateTitle)
        Me.GroupBox2.Controls.Add(Me.LblValuesIssueDate)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(669, 183)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 114)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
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
        Me.LblStatusAborted.TabIndex = 144
        Me.LblStatusAborted.Text = "ANULADO"
        Me.LblStatusAborted.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblStatusAborted.Visible = False
        '
        'LblValuesAmount
        '
        Me.LblValuesAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblValuesAmount.Location = New System.Drawing.Point(72, 86)
        Me.LblValuesAmount.Name = "LblValuesAmount"
        Me.LblValuesAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesAmount.TabIndex = 143
        Me.LblValuesAmount.Text = "0.00"
        Me.LblValuesAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesSeparator
        '
        Me.LblValuesSeparator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesSeparator.ForeColor = System.Drawing.Color.DimGray
        Me.LblValuesSeparator.Location = New System.Drawing.Point(-3, 48)
        Me.LblValuesSeparator.Name = "LblValuesSeparator"
        Me.LblValuesSeparator.Size = New System.Drawing.Size(336, 20)
        Me.LblValuesSeparator.TabIndex = 142
        Me.LblValuesSeparator.Text = "_____________________________________________________"
        Me.LblValuesSeparator.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblValuesAmountTitle
        '
        Me.LblValuesAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesAmountTitle.AutoSize = True
        Me.LblValuesAmountTitle.Location = New System.Drawing.Point(114, 73)
        Me.LblValuesAmountTitle.Name = "LblValuesAmountTitle"
        Me.LblValuesAmountTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblValuesAmountTitle.TabIndex = 141
        Me.LblValuesAmountTitle.Text = "Valor"
        Me.LblValuesAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTaxAmountTitle
        '
        Me.LblValuesTaxAmountTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTaxAmountTitle.AutoSize = True
        Me.LblValuesTaxAmountTitle.Location = New System.Drawing.Point(216, 73)
        Me.LblValuesTaxAmountTitle.Name = "LblValuesTaxAmountTitle"
        Me.LblValuesTaxAmountTitle.Size = New System.Drawing.Size(24, 13)
        Me.LblValuesTaxAmountTitle.TabIndex = 140
        Me.LblValuesTaxAmountTitle.Text = "IVA"
        Me.LblValuesTaxAmountTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTaxAmount
        '
        Me.LblValuesTaxAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTaxAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesTaxAmount.ForeColor = System.Drawing.Color.DimGray
        Me.LblValuesTaxAmount.Location = New System.Drawing.Point(165, 86)
        Me.LblValuesTaxAmount.Name = "LblValuesTaxAmount"
        Me.LblValuesTaxAmount.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesTaxAmount.TabIndex = 139
        Me.LblValuesTaxAmount.Text = "0.00"
        Me.LblValuesTaxAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesTotalTitle
        '
        Me.LblValuesTotalTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTotalTitle.AutoSize = True
        Me.LblValuesTotalTitle.Location = New System.Drawing.Point(290, 73)
        Me.LblValuesTotalTitle.Name = "LblValuesTotalTitle"
        Me.LblValuesTotalTitle.Size = New System.Drawing.Size(31, 13)
        Me.LblValuesTotalTitle.TabIndex = 138
        Me.LblValuesTotalTitle.Text = "Total"
        Me.LblValuesTotalTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesTotal
        '
        Me.LblValuesTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblValuesTotal.Location = New System.Drawing.Point(246, 86)
        Me.LblValuesTotal.Name = "LblValuesTotal"
        Me.LblValuesTotal.Size = New System.Drawing.Size(75, 20)
        Me.LblValuesTotal.TabIndex = 137
        Me.LblValuesTotal.Text = "0.00"
        Me.LblValuesTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblValuesIssueDateTitle
        '
        Me.LblValuesIssueDateTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesIssueDateTitle.AutoSize = True
        Me.LblValuesIssueDateTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesIssueDateTitle.Location = New System.Drawing.Point(281, 14)
        Me.LblValuesIssueDateTitle.Name = "LblValuesIssueDateTitle"
        Me.LblValuesIssueDateTitle.Size = New System.Drawing.Size(46, 13)
        Me.LblValuesIssueDateTitle.TabIndex = 136
        Me.LblValuesIssueDateTitle.Text = "Emissão"
        Me.LblValuesIssueDateTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'LblValuesIssueDate
        '
        Me.LblValuesIssueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblValuesIssueDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValuesIssueDate.ForeColor = System.Drawing.Color.Green
        Me.LblValuesIssueDate.Location = New System.Drawing.Point(258, 28)
        Me.LblValuesIssueDate.Name = "LblValuesIssueDate"
        Me.LblValuesIssueDate.Size = New System.Drawing.Size(72, 20)
        Me.LblValuesIssueDate.TabIndex = 135
        Me.LblValuesIssueDate.Text = "2018-03-28"
        Me.LblValuesIssueDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrpDocumentBody
        '
        Me.TblDPDownPaymentCreditNote.SetColumnSpan(Me.GrpDocumentBody, 2)
        Me.GrpDocumentBody.Controls.Add(Me.DgvDocumentLines)
        Me.GrpDocumentBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpDocumentBody.Location = New System.Drawing.Point(35, 303)
        Me.GrpDocumentBody.Name = "GrpDocumentBody"
        Me.GrpDocumentBody.Size = New System.Drawing.Size(970, 273)
        Me.GrpDocumentBody.TabIndex = 16
        Me.GrpDocumentBody.TabStop = False
        Me.GrpDocumentBody.Text = "Fatura (Corpo)"
        '
        'DgvDocumentLines
        '
        Me.DgvDocumentLines.AllowUserToAddRows = False
        Me.DgvDocumentLines.AllowUserToDeleteRows = False
        Me.DgvDocumentLines.AllowUserToResizeColumns = False
        Me.DgvDocumentLines.AllowUserToResizeRows = False
        Me.DgvDocumentLines.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DgvDocumentLines.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DgvDocumentLines.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleVertical
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgvDocumentLines.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DgvDocumentLines.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvDocumentLines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewLabelXColumn1, Me.DgcBodyProductCode, Me.DgcBodyDescription, Me.DgcBodyArea, Me.DgcBodyQuantity, Me.DgcBodyVAT, Me.DgcBodyUnitPrice, Me.DgcBodyTotal})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DgvDocumentLines.DefaultCellStyle = DataGridViewCellStyle2
        Me.DgvDocumentLines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvDocumentLines.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DgvDocumentLines.EnableHeadersVisualStyles = False
        Me.DgvDocumentLines.Location = New System.Drawing.Point(3, 16)
        Me.DgvDocumentLines.MultiSelect = False
        Me.DgvDocumentLines.Name = "DgvDocumentLines"
        Me.DgvDocumentLines.ReadOnly = True
        Me.DgvDocumentLines.RowHeadersVisible = False
        Me.DgvDocumentLines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvDocumentLines.Size = New System.Drawing.Size(964, 254)
        Me.DgvDocumentLines.TabIndex = 2
        '
        'DataGridViewLabelXColumn1
        '
        Me.DataGridViewLabelXColumn1.HeaderText = "ID"
        Me.DataGridViewLabelXColumn1.Name = "DataGridViewLabelXColumn1"
        Me.DataGridViewLabelXColumn1.ReadOnly = True
        Me.DataGridViewLabelXColumn1.Visible = False
        '
        'DgcBodyProductCode
        '
        Me.DgcBodyProductCode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBodyProductCode.DefaultCellStyle = DataGridViewCellStyle1
        Me.DgcBodyProductCode.HeaderText = "Código"
        Me.DgcBodyProductCode.Name = "DgcBodyProductCode"
        Me.DgcBodyProductCode.ReadOnly = True
        Me.DgcBodyProductCode.Width = 125
        '
        'DgcBodyDescription
        '
        Me.DgcBodyDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DgcBodyDescription.DefaultCellStyle = DataGridViewCellStyle3
        Me.DgcBodyDescription.HeaderText = "Descrição"
        Me.DgcBodyDescription.Name = "DgcBodyDescription"
        Me.DgcBodyDescription.ReadOnly = True
        Me.DgcBodyDescription.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DgcBodyDescription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DgcBodyArea
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBodyArea.DefaultCellStyle = DataGridViewCellStyle8
        Me.DgcBodyArea.HeaderText = "Área"
        Me.DgcBodyArea.Name = "DgcBodyArea"
        Me.DgcBodyArea.ReadOnly = True
        Me.DgcBodyArea.Width = 75
        '
        'DgcBodyQuantity
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBodyQuantity.DefaultCellStyle = DataGridViewCellStyle5
        Me.DgcBodyQuantity.HeaderText = "Quantidade"
        Me.DgcBodyQuantity.Name = "DgcBodyQuantity"
        Me.DgcBodyQuantity.ReadOnly = True
        Me.DgcBodyQuantity.Width = 75
        '
        'DgcBodyVAT
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBodyVAT.DefaultCellStyle = DataGridViewCellStyle6
        Me.DgcBodyVAT.HeaderText = "IVA"
        Me.DgcBodyVAT.Name = "DgcBodyVAT"
        Me.DgcBodyVAT.ReadOnly = True
        Me.DgcBodyVAT.Width = 75
        '
        'DgcBodyUnitPrice
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBodyUnitPrice.DefaultCellStyle = DataGridViewCellStyle7
        Me.DgcBodyUnitPrice.HeaderText = "Preço"
        Me.DgcBodyUnitPrice.Name = "DgcBodyUnitPrice"
        Me.DgcBodyUnitPrice.ReadOnly = True
        '
        'DgcBodyTotal
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DgcBodyTotal.DefaultCellStyle = DataGridViewCellStyle4
        Me.DgcBodyTotal.HeaderText = "Total"
        Me.DgcBodyTotal.Name = "DgcBodyTotal"
        Me.DgcBodyTotal.ReadOnly = True
        '
        'FrmDPInvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 601)
        Me.Controls.Add(Me.TblDPDownPaymentCreditNote)
        Me.Name = "FrmDPInvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adiantamentos .: Fatura"
        Me.TblDPDownPaymentCreditNote.ResumeLayout(False)
        Me.TblDPDownPaymentCreditNote.PerformLayout()
        Me.StaMain.ResumeLayout(False)
        Me.StaMain.PerformLayout()
        Me.TlbMain.ResumeLayout(False)
        Me.TlbMain.PerformLayout()
        Me.GrpProcess.ResumeLayout(False)
        Me.GrpProcess.PerformLayout()
        Me.GrpCustomer.ResumeLayout(False)
        Me.GrpDocument.ResumeLayout(False)
        Me.GrpDocument.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GrpDocumentBody.ResumeLayout(False)
        CType(Me.DgvDocumentLines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TblDPDownPaymentCreditNote As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents StaMain As System.Windows.Forms.StatusStrip
    Friend WithEvents LblMainCreated As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainCreatedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainSeparator1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdated As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainUpdatedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainSeparator2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeleted As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedAt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedSeparator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMainDeletedBy As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TlbMain As System.Windows.Forms.ToolStrip
    Friend WithEvents BtnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents GrpProcess As System.Windows.Forms.GroupBox
    Friend WithEvents GrpDocument As System.Windows.Forms.GroupBox
    Friend WithEvents LblDocumentCommentsTitle As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblDocumentCode As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblValuesAmount As System.Windows.Forms.Label
    Friend WithEvents LblValuesSeparator As System.Windows.Forms.Label
    Friend WithEvents LblValuesAmountTitle As System.Windows.Forms.Label
    Friend WithEvents LblValuesTaxAmountTitle As System.Windows.Forms.Label
    Friend WithEvents LblValuesTaxAmount As System.Windows.Forms.Label
    Friend WithEvents LblValuesTotalTitle As System.Windows.Forms.Label
    Friend WithEvents LblValuesTotal As System.Windows.Forms.Label
    Friend WithEvents LblValuesIssueDateTitle As System.Windows.Forms.Label
    Friend WithEvents LblValuesIssueDate As System.Windows.Forms.Label
    Friend WithEvents GrpDocumentBody As System.Windows.Forms.GroupBox
    Friend WithEvents LblProcessTotalTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessTaxAmountTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessAmountTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessTaxExemption As System.Windows.Forms.Label
    Friend WithEvents LblProcessTaxPercentage As System.Windows.Forms.Label
    Friend WithEvents LblProcessSeller As System.Windows.Forms.Label
    Friend WithEvents LblProcessName As System.Windows.Forms.Label
    Friend WithEvents GrpCustomer As System.Windows.Forms.GroupBox
    Friend WithEvents LblCustomerAddress As System.Windows.Forms.Label
    Friend WithEvents LblCustomer As System.Windows.Forms.Label
    Friend WithEvents LblProcessIsActive As System.Windows.Forms.Label
    Friend WithEvents LblProcessStatus As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceCount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceNCount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceACount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceTotal As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceTaxAmount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentInvoiceAmount As System.Windows.Forms.Label
    Friend WithEvents LblProcessEndDateTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessBeginDateTitle As System.Windows.Forms.Label
    Friend WithEvents LbProcessDateSeparator As System.Windows.Forms.Label
    Friend WithEvents LblProcessBeginDate As System.Windows.Forms.Label
    Friend WithEvents LblProcessEndDate As System.Windows.Forms.Label
    Friend WithEvents LblProcessTaxPercentageTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessConstructionTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessSellerTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessCurrencyTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessCurrency As System.Windows.Forms.Label
    Friend WithEvents LblProcessConstruction As System.Windows.Forms.Label
    Friend WithEvents LblProcessCode As System.Windows.Forms.Label
    Friend WithEvents LblProcessSeparator As System.Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceCount As System.Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceNCount As System.Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceACount As System.Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceTotal As System.Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceTaxAmount As System.Windows.Forms.Label
    Friend WithEvents LblProcessInvoiceAmount As System.Windows.Forms.Label
    Friend WithEvents LblDocumentSerie As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteCount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteNCount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteACount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteTitle As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteTotal As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteTaxAmount As System.Windows.Forms.Label
    Friend WithEvents LblProcessDownPaymentCreditNoteAmount As System.Windows.Forms.Label
    Friend WithEvents LblStatusAborted As System.Windows.Forms.Label
    Friend WithEvents TxtComments As System.Windows.Forms.Label
    Friend WithEvents DgvDocumentLines As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewLabelXColumn1 As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcBodyProductCode As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcBodyDescription As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcBodyArea As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcBodyQuantity As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcBodyVAT As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcBodyUnitPrice As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents DgcBodyTotal As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
End Class
